' Identifiers of data model objects. The two values are explicit and not consecutive.
Imports System.Runtime.Serialization

Namespace Enums.DataModelObject
<Serializable()> _
<DataContractAttribute(Name:="DataModelObject")> _
Public Enum DataModelObject As Integer
    <EnumMember(Value:="1")> PolicyImage = 1
    <EnumMember(Value:="2871")> Agency = 2871
End Enum

End Namespace
