' Lists condition kinds that pair AndAlso or OrElse with having or not having a coverage.
' UnAssigned (-1) marks that no choice was made, while NA is 0 and is the value an unset field
' holds.
Namespace Enums

    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(DependentCoverageConditionType))>
    Public Enum DependentCoverageConditionType

        <Runtime.Serialization.EnumMember(Value:="-1")>
        UnAssigned = -1

        <Runtime.Serialization.EnumMember(Value:="0")>
        NA = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        AndAlsoNotHasCoverage = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        AndAlsoHasCoverage = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        OrElseHasCoverage = 3

        <Runtime.Serialization.EnumMember(Value:="4")>
        OrElseNotHasCoverage = 4

    End Enum

End Namespace
