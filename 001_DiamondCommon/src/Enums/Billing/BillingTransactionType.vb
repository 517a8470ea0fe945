' Gives kinds of billing transaction, numbered 0 to 30 with no gaps and declared in value order.
' The data contract sends them as those numbers in string form. A stored code maps back only by
' its number, so inserting a member in the middle or renumbering one would make existing records
' and messages read as a different transaction.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    <Serializable()>
    <System.Runtime.Serialization.DataContractAttribute(Name:="BillingTransactionType")>
    Public Enum BillingTransactionType As Integer
        ''' <summary>
        ''' None at 0 is what an Integer field holds before any transaction is chosen.
        ''' </summary>
        <EnumMember(Value:="0")>
        None = 0
        <EnumMember(Value:="1")>
        PayPlanChange = 1
        <EnumMember(Value:="2")>
        RefundOptionChange = 2
        <EnumMember(Value:="3")>
        SubmitRefundChecks = 3
        <EnumMember(Value:="4")>
        ManageBillingAccounts = 4
        <EnumMember(Value:="5")>
        LinkPolicyToBillingAccount = 5
        <EnumMember(Value:="6")>
        UnlinkPolicyFromBillingAccount = 6
        <EnumMember(Value:="7")>
        CreateBillingAccount = 7
        <EnumMember(Value:="8")>
        DeleteBillingAccount = 8
        <EnumMember(Value:="9")>
        PayorChange = 9
        <EnumMember(Value:="10")>
        EditCreditCardInfo = 10
        <EnumMember(Value:="11")>
        EditEftInfo = 11
        <EnumMember(Value:="12")>
        EditBlackoutInfo = 12
        <EnumMember(Value:="13")>
        ManualInvoice = 13
        <EnumMember(Value:="14")>
        RecalculateInstallsAfterDivRefund = 14
        <EnumMember(Value:="15")>
        RecalculateFutureInstallments = 15
        <EnumMember(Value:="16")>
        ChangeInstallmentDeductionDay = 16
        <EnumMember(Value:="17")>
        ReferredToCollections = 17
        <EnumMember(Value:="18")>
        ExtendCancelDate = 18
        <EnumMember(Value:="19")>
        ChangeInvoiceDueDate = 19
        <EnumMember(Value:="20")>
        AcceptRenewalOffer = 20
        <EnumMember(Value:="21")>
        ChangeDoNotReinstate = 21
        <EnumMember(Value:="22")>
        ChangeAutomaticRefundPayee = 22
        <EnumMember(Value:="23")>
        ModifyPolicyInstallmentSchedule = 23
        <EnumMember(Value:="24")>
        AddAccountServiceCharges = 24
        <EnumMember(Value:="25")>
        RemoveAccountServiceCharges = 25
        <EnumMember(Value:="26")>
        ExcludeFromCollections = 26
        <EnumMember(Value:="27")>
        SuppressInvoices = 27
        <EnumMember(Value:="28")>
        AllowElectronicPayments = 28
        <EnumMember(Value:="29")>
        EditFutureScheduledPayments = 29
        ''' <summary>
        ''' This is the highest code, 30; a member added after it with no explicit value would take
        ''' 31.
        ''' </summary>
        <EnumMember(Value:="30")>
        EditPayrollDeductInformation = 30
    End Enum

End Namespace
