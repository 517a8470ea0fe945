' Defines suspended-cash status codes 0 to 3 by position, with All first at 0 and no explicit
' numeric values.
Namespace Enums.Accounting
<Serializable(), Runtime.Serialization.DataContract(Name:="SuspendedCashStatus")>
Public Enum SuspendedCashStatus
    <Runtime.Serialization.EnumMember(Value:="0")> All
    <Runtime.Serialization.EnumMember(Value:="1")> Pending
    <Runtime.Serialization.EnumMember(Value:="2")> Posted
    <Runtime.Serialization.EnumMember(Value:="3")> Deleted
End Enum
End Namespace
