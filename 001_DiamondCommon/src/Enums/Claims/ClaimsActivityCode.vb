' Codes the kinds of activity recorded against a claim, such as opening, closing, loss-date or
' policy changes, personnel and office moves, transfers, and transactions being added. Each
' data-contract value is the member's number as text.
Imports System.Runtime.Serialization

Namespace Enums.Claims
    <Serializable(), DataContract(Name:="ClaimsActivityCode")>
    Public Enum ClaimsActivityCode
        ''' <summary>
        ''' Codes start at 1, so 0, the type's default, matches no activity.
        ''' </summary>
        <EnumMember(Value:="1")>
        Open = 1
        <EnumMember(Value:="2")>
        Close = 2
        <EnumMember(Value:="3")>
        ChangeLossDate = 3
        <EnumMember(Value:="4")>
        ChangePolicyImage = 4
        <EnumMember(Value:="5")>
        PersonnelChange = 5
        <EnumMember(Value:="6")>
        ScheduledPaymentCycleStatusChange = 6
        <EnumMember(Value:="7")>
        ClaimOfficeChange = 7
        <EnumMember(Value:="8")>
        WaiveLossHistory = 8
        <EnumMember(Value:="9")>
        BulkPersonnelReassignment = 9
        <EnumMember(Value:="10")>
        TransactionTransfer = 10
        <EnumMember(Value:="11")>
        PolicyVerified = 11
        <EnumMember(Value:="12")>
        PolicyChanged = 12
        <EnumMember(Value:="13")>
        PolicyCoveragesReinterpreted = 13
        <EnumMember(Value:="14")>
        InSuitChanged = 14
        <EnumMember(Value:="15")>
        RepresentedChanged = 15
        ''' <summary>
        ''' Payment and reserve additions are two separate codes, 16 and 17, so logging both kinds
        ''' takes both values.
        ''' </summary>
        <EnumMember(Value:="16")>
        PaymentTransactionAdded = 16
        <EnumMember(Value:="17")>
        ReserveTransactionAdded = 17
    End Enum
End Namespace
