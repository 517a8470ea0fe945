' Category codes run from 1 to 4, with NotAssigned at 0 as the value an unset field holds.
' BarnBuilding here is 3 but is 4 in InclusionExclusionParentTypeId, so casting the number from
' one enum to the other maps it to the wrong member.
Namespace Enums

    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(InclusionExclusionCategoryTypeId))>
    Public Enum InclusionExclusionCategoryTypeId

        <Runtime.Serialization.EnumMember(Value:="0")>
        NotAssigned = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        InclusionExclusion = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        NamedIndividual = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        BarnBuilding = 3

        <Runtime.Serialization.EnumMember(Value:="4")>
        Waivers = 4


    End Enum


End Namespace
