' Carries a parameterless request for the list of product extension assemblies and a reply that
' holds them as a DataTable.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.ProductExtensibility

Namespace ProductExtensionService.LoadAssemblyList
#Region " Request "

#Region " Data Class "

    ''' <summary>
    ''' No members: the request needs no input beyond what its base class carries.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

#End Region

#End Region

#Region " Response "
#Region " Data Class "

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="Assemblies")>
        Private m_Assemblies As DataTable

        Public Property Assemblies As DataTable
            Get
                Return m_Assemblies
            End Get
            Set(value As DataTable)
                m_Assemblies = value
            End Set
        End Property

    End Class

#End Region

#Region " Message Class "

    <MessageContract(WrapperName:="LoadAssemblyList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAssemblyList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' The setter names the assigned table AssemblyList, because a DataTable without a
        ''' TableName cannot be serialized. The name is set on the caller's own table object, so the
        ''' value must not be Nothing. Assigning ResponseData.Assemblies directly skips this naming.
        ''' </summary>
        Public Property Assemblies As DataTable
            Get
                Return Me.ResponseData.Assemblies
            End Get
            Set(value As DataTable)
                Me.ResponseData.Assemblies = value
                Me.ResponseData.Assemblies.TableName = "AssemblyList"
            End Set
        End Property
    End Class

#End Region

#End Region

End Namespace
