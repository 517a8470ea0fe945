' Carries a request naming a product extension assembly to load and compile, and a reply with the
' resulting assembly object and a business output folder path. The data shape matches
' AssemblyNameMessage, but these message classes add no pass-through properties, so callers set
' and read the values through RequestData and ResponseData.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.ProductExtensibility

Namespace ProductExtensionService.LoadAndCompileAssembly
#Region " Request "

#Region " Data Class "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing name is not written, so the receiver sees Nothing for a name that was never
        ''' set.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AssemblyName")>
        Private m_AssemblyName As String

        Public Property AssemblyName As String
            Get
                Return m_AssemblyName
            End Get
            Set(value As String)
                m_AssemblyName = value
            End Set
        End Property

    End Class

#End Region

#End Region

#Region " Response "

#Region " Data Class "
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="Assembly")>
        Private m_Assembly As ProductExtensionAssembly
        ''' <summary>
        ''' A Nothing path is omitted and reads back as Nothing, while an empty string is still
        ''' sent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="BusinessOutputFolder")>
        Private m_BusinessOutputFolder As String

        Public Property Assembly As ProductExtensionAssembly
            Get
                Return m_Assembly
            End Get
            Set(value As ProductExtensionAssembly)
                m_Assembly = value
            End Set
        End Property

        Public Property BusinessOutputFolder As String
            Get
                Return m_BusinessOutputFolder
            End Get
            Set(value As String)
                m_BusinessOutputFolder = value
            End Set
        End Property
    End Class

#End Region

#End Region

#Region " Message Class "

    <MessageContract(WrapperName:="LoadAndCompileAssembly.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAndCompileAssembly.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
