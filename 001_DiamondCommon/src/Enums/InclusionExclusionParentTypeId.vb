' Parent codes run from 1 to 5, with NotAssigned at 0 as the default. The same-named member
' BarnBuilding is 4 here but 3 in InclusionExclusionCategoryTypeId, so converting between the two
' must go by name and not by number.
Namespace Enums

    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(InclusionExclusionParentTypeId))>
    Public Enum InclusionExclusionParentTypeId

        <Runtime.Serialization.EnumMember(Value:="0")>
        NotAssigned = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        PolicyLevel = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        Location = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        InlandMarineCoverage = 3

        <Runtime.Serialization.EnumMember(Value:="4")>
        BarnBuilding = 4

        <Runtime.Serialization.EnumMember(Value:="5")>
        InlandMarine = 5

    End Enum

End Namespace
