Namespace Enums.Accounting
''' <summary>
''' Used in preparation of Agency Bill Adjustment radio buttons in the Agency Bill Adjustment Entry tab in Billing.
''' </summary>
<Serializable(), Runtime.Serialization.DataContract(Name:="AgencyBillAdjustment")>
Public Enum AgencyBillAdjustment
    ''' <summary>
    ''' Values run 1 to 8 with no 0 member. NSF is 4 here but 1 in AgencyActivityAdjustment.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="1")> TransferCreditBalance = 1
    <Runtime.Serialization.EnumMember(Value:="2")> Waive = 2
    <Runtime.Serialization.EnumMember(Value:="3")> WriteOff = 3
    <Runtime.Serialization.EnumMember(Value:="4")> NSF = 4
    <Runtime.Serialization.EnumMember(Value:="5")> MiscellaneousCharge = 5
    <Runtime.Serialization.EnumMember(Value:="6")> MiscellaneousCredit = 6
    <Runtime.Serialization.EnumMember(Value:="7")> Reversal = 7
    <Runtime.Serialization.EnumMember(Value:="8")> NegativePayment = 8
End Enum
End Namespace
