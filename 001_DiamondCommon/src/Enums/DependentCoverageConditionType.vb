Namespace Enums

    ''' <summary>
    ''' An unset field holds NA (0), not UnAssigned (-1). The numbers do not split into operator and
    ''' polarity: 1 and 4 are the NotHas members and 2 and 3 the Has members, so test by member, not
    ''' by arithmetic.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(DependentCoverageConditionType))>
    Public Enum DependentCoverageConditionType

        <Runtime.Serialization.EnumMember(Value:=CInt(Enums.DependentCoverageConditionType.UnAssigned))>
        UnAssigned = -1

        <Runtime.Serialization.EnumMember(Value:=CInt(Enums.DependentCoverageConditionType.NA))>
        NA = 0

        <Runtime.Serialization.EnumMember(Value:=CInt(Enums.DependentCoverageConditionType.AndAlsoNotHasCoverage))>
        AndAlsoNotHasCoverage = 1

        <Runtime.Serialization.EnumMember(Value:=CInt(Enums.DependentCoverageConditionType.AndAlsoHasCoverage))>
        AndAlsoHasCoverage = 2

        <Runtime.Serialization.EnumMember(Value:=CInt(Enums.DependentCoverageConditionType.OrElseHasCoverage))>
        OrElseHasCoverage = 3

        <Runtime.Serialization.EnumMember(Value:=CInt(Enums.DependentCoverageConditionType.OrElseNotHasCoverage))>
        OrElseNotHasCoverage = 4

    End Enum

End Namespace
