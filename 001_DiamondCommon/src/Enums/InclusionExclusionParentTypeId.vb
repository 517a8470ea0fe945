Namespace Enums

    ''' <summary>
    ''' NotAssigned is 0, the value an unset field holds. Among names the two enums share, only
    ''' NotAssigned has the same number in InclusionExclusionCategoryTypeId, so convert between them
    ''' by name, not by cast.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(InclusionExclusionParentTypeId))>
    Public Enum InclusionExclusionParentTypeId

        <Runtime.Serialization.EnumMember(Value:=CInt(InclusionExclusionParentTypeId.NotAssigned))>
        NotAssigned = 0

        <Runtime.Serialization.EnumMember(Value:=CInt(InclusionExclusionParentTypeId.PolicyLevel))>
        PolicyLevel = 1

        <Runtime.Serialization.EnumMember(Value:=CInt(InclusionExclusionParentTypeId.Location))>
        Location = 2

        <Runtime.Serialization.EnumMember(Value:=CInt(InclusionExclusionParentTypeId.InlandMarineCoverage))>
        InlandMarineCoverage = 3

        <Runtime.Serialization.EnumMember(Value:=CInt(InclusionExclusionParentTypeId.BarnBuilding))>
        BarnBuilding = 4

        <Runtime.Serialization.EnumMember(Value:=CInt(InclusionExclusionParentTypeId.InlandMarine))>
        InlandMarine = 5

    End Enum

End Namespace
