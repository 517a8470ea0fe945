' Territory lookup kinds. Unassigned is -1 and no member is 0, so a field left at its default 0
' cannot be data-contract serialized.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="TerritoryLookupType")> _
Public Enum TerritoryLookupType
    <EnumMember(Value:="-1")> Unassigned = -1
    <EnumMember(Value:="1")> Zip = 1
    <EnumMember(Value:="2")> County = 2
    <EnumMember(Value:="3")> State = 3
    <EnumMember(Value:="4")> City = 4
    <EnumMember(Value:="5")> Region = 5
End Enum
End Namespace
