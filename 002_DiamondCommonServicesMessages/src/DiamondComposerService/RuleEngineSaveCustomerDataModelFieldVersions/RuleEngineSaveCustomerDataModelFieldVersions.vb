' Defines the messages for saving a module's data model field versions. The request carries module
' version information, a module id, and lists of field ids added and deleted, and the response
' reports Success.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Objects

Namespace DiamondComposerService.RuleEngineSaveCustomerDataModelFieldVersions
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' These are auto-implemented properties, so the data member names are the property names,
        ''' and each member is omitted while it is Nothing or 0.
        ''' </summary>
        <DataMember(EmitDefaultValue := False)> _
        Public Property ModuleVersionInformation() As BasicMetaDataWithCsl

        <DataMember(EmitDefaultValue := False)> _
        Public Property ModuleId() As Int32

        <DataMember(EmitDefaultValue := False)> _
        Public Property DataModelFieldIdItemsAdded() As List(Of Int32)

        <DataMember(EmitDefaultValue := False)> _
        Public Property DataModelFieldIdItemsDeleted() As List(Of Int32)

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' False is the Boolean default and is not written, so an unset or false result is absent
        ''' from the message and reads back as False.
        ''' </summary>
        <DataMember(EmitDefaultValue := False)> _
        Public Property Success() As Boolean

    End Class

    <MessageContract(WrapperName:="RuleEngineSaveCustomerDataModelFieldVersions.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="RuleEngineSaveCustomerDataModelFieldVersions.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
