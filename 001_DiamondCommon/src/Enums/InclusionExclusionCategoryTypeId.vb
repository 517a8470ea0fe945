Namespace Enums

    ''' <summary>
    ''' BarnBuilding is 3 here but 4 in InclusionExclusionParentTypeId, so a cast between the two
    ''' enums lands on the wrong member.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(InclusionExclusionCategoryTypeId))>
    Public Enum InclusionExclusionCategoryTypeId

        <Runtime.Serialization.EnumMember(Value:=CInt(InclusionExclusionCategoryTypeId.NotAssigned))>
        NotAssigned = 0

        <Runtime.Serialization.EnumMember(Value:=CInt(InclusionExclusionCategoryTypeId.InclusionExclusion))>
        InclusionExclusion = 1

        <Runtime.Serialization.EnumMember(Value:=CInt(InclusionExclusionCategoryTypeId.NamedIndividual))>
        NamedIndividual = 2

        <Runtime.Serialization.EnumMember(Value:=CInt(InclusionExclusionCategoryTypeId.BarnBuilding))>
        BarnBuilding = 3

        <Runtime.Serialization.EnumMember(Value:=CInt(InclusionExclusionCategoryTypeId.Waivers))>
        Waivers = 4


    End Enum


End Namespace
