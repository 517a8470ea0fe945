' Selects how a risk grade is looked up. -2 sits below the others with no -1 member, and an unset
' field reads as NotAssigned.
Imports System.Runtime.Serialization

Namespace Enums.Lookup
<Serializable>
<DataContract(Name:="RiskGradeSelectionType")>
Public Enum RiskGradeSelectionType

    <EnumMember(Value:="-2")>
    RiskGradeLookupId = -2
    <EnumMember(Value:="0")>
    NotAssigned = 0
    <EnumMember(Value:="1")>
    ClassCode = 1
    <EnumMember(Value:="2")>
    DescriptionStartsWith = 2
    <EnumMember(Value:="3")>
    DescriptionContains = 3

End Enum
End Namespace
