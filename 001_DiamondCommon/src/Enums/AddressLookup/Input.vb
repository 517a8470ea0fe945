' Declares explicit codes 1 and 3 with no member for 2, so casting 2 yields an unnamed value.
Namespace Enums.AddressLookup
<Serializable(), Runtime.Serialization.DataContract(Name:="Input")>
Public Enum Input
    <Runtime.Serialization.EnumMember(Value:="1")> normal = 1
    <Runtime.Serialization.EnumMember(Value:="3")> parsed = 3
End Enum
End Namespace
