' Carries a request naming a product extension assembly and a reply with the assembly object and a
' business output folder path. Unlike most message classes, the Request and Response here expose
' pass-through properties that read and write the inner RequestData and ResponseData. Callers can
' therefore set AssemblyName or read Assembly without going through the data object.
Imports Diamond.Common.Objects.ProductExtensibility
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ProductExtensionService.AssemblyNameMessage
#Region " Request "

#Region " Data Class "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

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

        ''' <summary>
        ''' Nothing is not written, so a reply without an Assembly element leaves Assembly as
        ''' Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Assembly")>
        Private m_Assembly As ProductExtensionAssembly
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

    <MessageContract(WrapperName:="AssemblyNameMessage.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Chains to the parameterless constructor first, so base construction has run before the
        ''' name is written through Me.RequestData.
        ''' </summary>
        Public Sub New(AssemblyName As String)
            Me.New()
            Me.AssemblyName = AssemblyName
        End Sub

        ''' <summary>
        ''' Stores nothing itself: every get and set goes to RequestData.AssemblyName, so the two
        ''' views of the name never differ. RequestData must not be Nothing when this runs.
        ''' </summary>
        Public Property AssemblyName As String
            Get
                Return Me.RequestData.AssemblyName
            End Get
            Set(value As String)
                Me.RequestData.AssemblyName = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="AssemblyNameMessage.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Reads and writes ResponseData directly, so setting either pass-through property on a
        ''' Response is the same as setting it on its ResponseData.
        ''' </summary>
        Public Property Assembly As ProductExtensionAssembly
            Get
                Return Me.ResponseData.Assembly
            End Get
            Set(value As ProductExtensionAssembly)
                Me.ResponseData.Assembly = value
            End Set
        End Property

        Public Property BusinessOutputFolder As String
            Get
                Return Me.ResponseData.BusinessOutputFolder
            End Get
            Set(value As String)
                Me.ResponseData.BusinessOutputFolder = value
            End Set
        End Property


    End Class

#End Region

End Namespace
