' Picks a drawer kind (policy, claim or quote) as a byte; its contract name carries the same
' prefix as the other types in this namespace.
Namespace Enums.ImageRight
<Serializable()>
<Runtime.Serialization.DataContract(Name:="ImageRight.DrawerType")>
Public Enum DrawerType As Byte

    <Runtime.Serialization.EnumMember(Value:="0")>
    NA = 0

    <Runtime.Serialization.EnumMember(Value:="1")>
    Policy = 1

    <Runtime.Serialization.EnumMember(Value:="2")>
    Claim = 2

    <Runtime.Serialization.EnumMember(Value:="3")>
    Quote = 3

End Enum
End Namespace
