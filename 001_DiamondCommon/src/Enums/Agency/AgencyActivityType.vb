Imports System.Runtime.Serialization

Namespace Enums.Agency

''' <summary>
''' Codes are explicit and sparse; numbers such as 1 to 3 or 41 to 49 name nothing, yet still
''' convert to this type.
''' </summary>
<DataContract(Name:="AgencyActivityType")>
<Serializable()>
Public Enum AgencyActivityType
    ''' <summary>
    ''' Zero is the default of any unset field of this type, so it reads as BalanceForward. Each
    ''' Value string repeats its member's number, so the data contract carries digits such as "0"
    ''' rather than member names.
    ''' </summary>
    <EnumMember(Value:="0")> BalanceForward = 0
    <EnumMember(Value:="4")> VoidCheck = 4
    <EnumMember(Value:="5")> AgencyDebitAdjustments = 5
    <EnumMember(Value:="6")> AgencyCreditAdjustments = 6
    <EnumMember(Value:="7")> AgencyPaymentRequest = 7
    <EnumMember(Value:="8")> AgencyReceipts = 8
    <EnumMember(Value:="9")> AgencyPayments = 9
    ''' <summary>
    ''' Gaps such as 11, 13 and 14 are free. A new or moved member needs its number and its Value
    ''' string set alike, since the contract matches on the string while casts use the number.
    ''' </summary>
    <EnumMember(Value:="10")> PolicyTransactions = 10
    <EnumMember(Value:="12")> Installments = 12
    <EnumMember(Value:="15")> ServiceCharges = 15
    <EnumMember(Value:="17")> MiscellaneousCharges = 17
    <EnumMember(Value:="20")> InsuredPayments = 20
    <EnumMember(Value:="21")> WaivePremium = 21
    <EnumMember(Value:="22")> WaiveRefund = 22
    ''' <summary>
    ''' EscHeat 23 pairs with ReversalESCHEAT 33, and both 24 and 34 are unused, so the gap keeps
    ''' the same shape on each side.
    ''' </summary>
    <EnumMember(Value:="23")> EscHeat = 23
    <EnumMember(Value:="25")> ServiceChargePayments = 25
    <EnumMember(Value:="26")> Transfer = 26
    <EnumMember(Value:="27")> Refund = 27
    <EnumMember(Value:="28")> NSF = 28
    <EnumMember(Value:="29")> SpecialCommission = 29
    ''' <summary>
    ''' Reversal codes sit 10 above their base: InsuredPayments 20 pairs with 30, through
    ''' SpecialCommission 29 with 39.
    ''' </summary>
    <EnumMember(Value:="30")> ReversalInsuredPayments = 30
    ''' <summary>
    ''' A member can be renamed without breaking stored or serialized data, as neither its number
    ''' nor its Value string changes.
    ''' </summary>
    <EnumMember(Value:="31")> ReversalWaivePremium = 31
    <EnumMember(Value:="32")> ReversalWaiveRefund = 32
    <EnumMember(Value:="33")> ReversalESCHEAT = 33
    <EnumMember(Value:="35")> ReversalServiceChargePayments = 35
    <EnumMember(Value:="36")> ReversalTransfer = 36
    <EnumMember(Value:="37")> ReversalRefund = 37
    <EnumMember(Value:="38")> ReversalNSF = 38
    <EnumMember(Value:="39")> ReversalSpecialCommission = 39
    <EnumMember(Value:="40")> MiscellaneousChargePayments = 40
    ''' <summary>
    ''' Also base plus 10, from MiscellaneousChargePayments 40.
    ''' </summary>
    <EnumMember(Value:="50")> ReversalMISCChargePayments = 50
    <EnumMember(Value:="51")> WaiveServiceCharge = 51
    <EnumMember(Value:="52")> WaiveMiscellaneousCharge = 52
    <EnumMember(Value:="53")> AgencyReceiptNSF = 53
    <EnumMember(Value:="54")> AgencyReceiptNSFCharge = 54
    ''' <summary>
    ''' Breaks the plus-10 pairing, as AgencyReceipts is 8.
    ''' </summary>
    <EnumMember(Value:="55")> ReversalAgencyReceipt = 55
    ''' <summary>
    ''' From 51 through 62 the codes run without gaps. 62 is the highest, so any larger number names
    ''' no member.
    ''' </summary>
    <EnumMember(Value:="56")> WaiveCommission = 56
    <EnumMember(Value:="57")> Other = 57
    <EnumMember(Value:="58")> AgencyBillAdjustment = 58
    <EnumMember(Value:="59")> CommissionAdjustment = 59
    <EnumMember(Value:="60")> AgencyFee = 60
    <EnumMember(Value:="61")> CommissionExpense = 61
    <EnumMember(Value:="62")> AgencyGroupCommissionAdjustment = 62
End Enum

End Namespace
