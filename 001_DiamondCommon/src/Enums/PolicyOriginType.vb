' Records which source a policy came from. Implicit values run 0 to 3, so an unset field reads as
' Diamond.
Namespace Enums

    <Serializable()> <Runtime.Serialization.DataContract(Name:="PolicyOriginType")> Public Enum PolicyOriginType
        <Runtime.Serialization.EnumMember(Value:="0")> Diamond
        <Runtime.Serialization.EnumMember(Value:="1")> ComparativeRating
        <Runtime.Serialization.EnumMember(Value:="2")> VelociRater
        <Runtime.Serialization.EnumMember(Value:="3")> ConsumerQuoting
    End Enum

End Namespace
