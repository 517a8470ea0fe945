' Gives why a policy is locked. NA, at 0, is the default, and UnderwritingHold is 1.
Namespace Enums

    <Serializable()> <Runtime.Serialization.DataContract(Name:="PolicyLockedReason")> Public Enum PolicyLockedReason
        <Runtime.Serialization.EnumMember(Value:="0")> NA
        <Runtime.Serialization.EnumMember(Value:="1")> UnderwritingHold
    End Enum

End Namespace
