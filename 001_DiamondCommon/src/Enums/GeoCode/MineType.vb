' Follows the same four-state shape as the other geocode answers: Unknown as the default 0, then
' No, Yes and NotApplicable, serialized by number.
Namespace Enums.GeoCode
<Serializable()>
<Runtime.Serialization.DataContract(Name:="MineType")>
Public Enum MineType

    <Runtime.Serialization.EnumMember(Value:="0")>
    Unknown = 0

    <Runtime.Serialization.EnumMember(Value:="1")>
    No = 1

    <Runtime.Serialization.EnumMember(Value:="2")>
    Yes = 2

    <Runtime.Serialization.EnumMember(Value:="3")>
    NotApplicable = 3

End Enum
End Namespace
