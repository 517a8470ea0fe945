Namespace Enums.Accounting
''' <summary>
''' Used in preparation of Agency Activity Adjustment radio buttons in the Agency Activity Adjustment Entry tab in Billing.
''' Includes Commission Adjustment from the legacy GRE.
''' </summary>
<Serializable(), Runtime.Serialization.DataContract(Name:="AgencyActivityAdjustment")>
Public Enum AgencyActivityAdjustment
    ''' <summary>
    ''' Numbering starts at 1, so 0 is not a named adjustment. Waive and Reversal here are 4 and 3,
    ''' but in AgencyBillAdjustment they are 2 and 7, so the two enums must not be cast into each
    ''' other.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="1")> Nsf = 1
    <Runtime.Serialization.EnumMember(Value:="2")> NsfFee = 2
    <Runtime.Serialization.EnumMember(Value:="3")> Reversal = 3
    <Runtime.Serialization.EnumMember(Value:="4")> Waive = 4
    <Runtime.Serialization.EnumMember(Value:="5")> Other = 5
    <Runtime.Serialization.EnumMember(Value:="6")> CommissionAdjustment = 6
End Enum
End Namespace
