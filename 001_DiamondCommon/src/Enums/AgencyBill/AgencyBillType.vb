' Kind of agency bill item: transaction, installment, fee or adjustment, valued 1 to 4, with 0 for
' none.
Imports System.Runtime.Serialization

Namespace Enums.AgencyBill
<DataContract(Name:="AgencyBillType")>
<Serializable()>
Public Enum AgencyBillType
    <EnumMember(Value:="0")> NA
    <EnumMember(Value:="1")> Transaction
    <EnumMember(Value:="2")> Installment
    <EnumMember(Value:="3")> Fee
    <EnumMember(Value:="4")> Adjustment
End Enum
End Namespace
