' Declares result codes 0 to 6 with explicit values that match their EnumMember strings.
' LookupError is 0, so an uninitialized LookupResults variable reads as LookupError rather than
' Success.
Namespace Enums.AddressLookup
<Serializable(), Runtime.Serialization.DataContract(Name:="LookupResults")>
Public Enum LookupResults
    <Runtime.Serialization.EnumMember(Value:="0")> LookupError = 0
    <Runtime.Serialization.EnumMember(Value:="1")> Success = 1
    <Runtime.Serialization.EnumMember(Value:="2")> MultipleMatch = 2
    <Runtime.Serialization.EnumMember(Value:="3")> AddressLineIncomplete = 3
    <Runtime.Serialization.EnumMember(Value:="4")> LastLineNotFound = 4
    <Runtime.Serialization.EnumMember(Value:="5")> TooManyCities = 5
    <Runtime.Serialization.EnumMember(Value:="6")> NotFound = 6
End Enum
End Namespace
