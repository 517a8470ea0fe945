' Declares four explicit codes, 1 to 4. None of them is 0, so a default-initialized LookupMode
' holds an unnamed zero value.
Namespace Enums.AddressLookup
<Serializable(), Runtime.Serialization.DataContract(Name:="LookupMode")>
Public Enum LookupMode
    <Runtime.Serialization.EnumMember(Value:="1")> exact = 1
    <Runtime.Serialization.EnumMember(Value:="2")> close = 2
    <Runtime.Serialization.EnumMember(Value:="3")> relax = 3
    <Runtime.Serialization.EnumMember(Value:="4")> cass = 4
End Enum
End Namespace
