' Lists the kinds of billing notice as numeric codes. The EnumMember values make a data contract
' carry those numbers as text rather than the member names. Members are not declared in value
' order, so the number, not the position, is what must stay fixed.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    <Serializable()>
    <System.Runtime.Serialization.DataContractAttribute(Name:="BillingNoticeType")>
    Public Enum BillingNoticeType
        <EnumMember(Value:="0")>
        None = 0
        <EnumMember(Value:="14")>
        AutoManualCancel = 14
        <EnumMember(Value:="16")>
        CollectionNotice = 16
        <EnumMember(Value:="2")>
        Final = 2
        <EnumMember(Value:="13")>
        FinalFlatCancel = 13
        <EnumMember(Value:="18")>
        InvoiceReminder = 18
        <EnumMember(Value:="1")>
        Legal = 1
        <EnumMember(Value:="3")>
        Manual = 3
        <EnumMember(Value:="7")>
        NonRenewal = 7
        <EnumMember(Value:="12")>
        PayPlanChange = 12
        <EnumMember(Value:="4")>
        Reinstatement = 4
        <EnumMember(Value:="6")>
        Reminder = 6
        <EnumMember(Value:="11")>
        RenewalExpiration = 11
        <EnumMember(Value:="9")>
        RenewalOffer = 9
        <EnumMember(Value:="5")>
        Rescission = 5
        <EnumMember(Value:="10")>
        RevisedRenewalOffer = 10
        <EnumMember(Value:="15")>
        UnAutoManualCancel = 15
        <EnumMember(Value:="8")>
        UnNonRenew = 8
        <EnumMember(Value:="17")>
        CreditCardDeclineNotice = 17
        ''' <summary>
        ''' Shares the value 18 with InvoiceReminder, so both names compare equal and a stored 18
        ''' reads back as the same value.
        ''' </summary>
        <EnumMember(Value:="18")>
        InvoiceReminderNotice = 18
        <EnumMember(Value:="19")>
        EFTDeclineNotice = 19
        <EnumMember(Value:="20")>
        InvoiceLegalCancellationNotice = 20
        <EnumMember(Value:="21")>
        PendingNonPayCancellation = 21
        <EnumMember(Value:="22")>
        NewBusinessFlatCancelLegalNotice = 22
        <EnumMember(Value:="23")>
        NewBusinessFlatCancelFinalNotice = 23
        <EnumMember(Value:="24")>
        Invoice = 24
        ''' <summary>
        ''' Has no explicit value, so it takes the previous member's 24 plus one, giving 25, which
        ''' matches its EnumMember string.
        ''' </summary>
        <EnumMember(Value:="25")>
        PayrollDeductionFileGenerated
    End Enum

End Namespace
