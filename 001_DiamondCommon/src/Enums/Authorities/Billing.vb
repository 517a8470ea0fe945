' Holds the billing actions that can be granted, as string constants whose text is the exact
' phrase to match. Most values are the constant name split into words, but a number of them differ
' from the name. They may be in expanded, reordered, recased or unspaced form. Code that matches
' these values should refer to the constant, never rebuild the text from the identifier. As
' Consts, changed values only reach other assemblies when those assemblies are recompiled.
Namespace Enums.Authorities
    Public NotInheritable Class Billing
        Public Const ManageBillingAccounts As String = "Manage Billing Accounts"
        Public Const EnterCashReceipts As String = "Enter Cash Receipts"
        Public Const GenerateRefundCheck As String = "Generate Refund Check"
        Public Const EditBillingRecords As String = "Edit Billing Records"
        Public Const ViewEFTInformation As String = "View EFT Information"
        Public Const ViewCreditCardInformation As String = "View Credit Card Information"
        Public Const EnterAdjustments As String = "Enter Adjustments"
        Public Const AccessBillingTransactions As String = "Access Billing Transactions"
        Public Const AccessBillingAdjustments As String = "Access Billing Adjustments"
        ''' <summary>
        ''' The name has PayPlan, but the value spells "Payplan" with a lower-case p, so a
        ''' case-sensitive match on "PayPlan" finds nothing.
        ''' </summary>
        Public Const IssuePayPlanChanges As String = "Issue Payplan Changes"
        Public Const ChangeAutomaticRefundOption As String = "Change Automatic Refund Option"
        Public Const SubmitRefundToCheckProcessing As String = "Submit Refund to Check Processing"
        Public Const ChangePayor As String = "Change Payor"
        Public Const EditCreditCardInformation As String = "Edit Credit Card Information"
        Public Const EditEFTInformation As String = "Edit EFT Information"
        Public Const LatePaymentOfPremium As String = "Late Payment of Premium"
        Public Const EditBlackoutInformation As String = "Edit Blackout Information"
        Public Const ManualInvoice As String = "Manual Invoice"
        Public Const ProcessSuspensePayments As String = "Process Suspense Payments"
        Public Const RecalculateInstallmentsAfterDividendRefund As String = "Recalculate Installments After Dividend Refund"
        Public Const RecalculateFutureInstallments As String = "Recalculate Future Installments"
        Public Const ChangeInstallmentDeductionDay As String = "Change Installment Deduction Day"
        Public Const PayrollDeductionEmployeeSetup As String = "Payroll Deduction Employee Setup"
        Public Const ReferToCollections As String = "Refer To Collections"
        Public Const ExtendCancelDate As String = "Extend Cancel Date"
        Public Const ChangeInvoiceDueDate As String = "Change Invoice Due Date"
        ''' <summary>
        ''' The value has no spaces, unlike almost every other value in this class, and equals the
        ''' identifier exactly.
        ''' </summary>
        Public Const AllowAgencyBillReceipts As String = "AllowAgencyBillReceipts"
        Public Const TransferCredit As String = "Transfer Credit"
        Public Const WaiveCreditBalance As String = "Waive Credit Balance"
        Public Const VoidRefundCheck As String = "Void Refund Check"
        ''' <summary>
        ''' The value carries a hyphen ("Non-Sufficient Funds") that the identifier does not.
        ''' </summary>
        Public Const NonSufficientFunds As String = "Non-Sufficient Funds"
        Public Const TransferPayment As String = "Transfer Payment"
        ''' <summary>
        ''' NSFConvertedPayment, ReversalConvertedPayment and TransferConvertedPayment form a
        ''' family, but only the reversal value adds "of". The three texts do not share one pattern.
        ''' </summary>
        Public Const NSFConvertedPayment As String = "NSF Converted Payment"
        Public Const ReversalConvertedPayment As String = "Reversal of Converted Payment"
        Public Const TransferConvertedPayment As String = "Transfer Converted Payment"
        ''' <summary>
        ''' "Reversal" is a prefix of "Reversal of Converted Payment" and "Reversal of Waive Credit
        ''' Balance", so starts-with matching on it would also accept those two.
        ''' </summary>
        Public Const Reversal As String = "Reversal"
        Public Const AddCash As String = "Add Cash"
        Public Const RemoveCash As String = "Remove Cash"
        Public Const DividendAdjustment As String = "Dividend Adjustment"
        Public Const AddServiceCharge As String = "Add Service Charge"
        Public Const AddMiscellaneousCharge As String = "Add Miscellaneous Charge"
        ''' <summary>
        ''' The identifier is shortened to Bal, but the value spells out "Balance".
        ''' </summary>
        Public Const ReversalWaiveCreditBal As String = "Reversal of Waive Credit Balance"
        Public Const WaiveServiceCharge As String = "Waive Service Charge"
        Public Const WaivePremium As String = "Waive Premium"
        ''' <summary>
        ''' The identifier uses Misc, while the value spells out "Miscellaneous", as does
        ''' WaivePaidMiscCharge below.
        ''' </summary>
        Public Const WaiveMiscCharge As String = "Waive Miscellaneous Charge"
        Public Const WriteOff As String = "Write Off"
        Public Const AcceptRenewalOffer As String = "Accept Renewal Offer"
        Public Const ChangeDoNotReinstateFlag As String = "Change Do Not Reinstate Flag"
        Public Const EFTReturn As String = "EFT Return"
        ''' <summary>
        ''' Words appear in a different order than in the identifier: the value reads "Change Auto
        ''' Refund Check Payee".
        ''' </summary>
        Public Const ChangeCheckAutoRefundPayee As String = "Change Auto Refund Check Payee"
        Public Const ViewAccountsReceivable As String = "View Accounts Receivable"
        Public Const WaivePaidMiscCharge As String = "Waive Paid Miscellaneous Charge"
        Public Const ModifyPolicyInstallmentSchedule As String = "Modify Policy Installment Schedule"
        Public Const ChangeExcludeFromCollectionsFlag As String = "Change Exclude From Collections Flag"
        Public Const ChangeSuppressInvoicesFlag As String = "Change Suppress Invoices Flag"
        ''' <summary>
        ''' The slash in "Void/Refund" is part of the value, and the identifier joins the two words;
        ''' the same holds for VoidRefundEFTPayment below.
        ''' </summary>
        Public Const VoidRefundCreditCardPayment As String = "Void/Refund Credit Card Payment"
        Public Const ChangeDoNotAcceptElectronicPaymentsFlag As String = "Change Do Not Accept Electronic Payments Flag"
        Public Const AddNewCreditCard As String = "Add New Credit Card"
        Public Const VoidRefundEFTPayment As String = "Void/Refund EFT Payment"
        Public Const AddFutureScheduledPayments As String = "Add Future Scheduled Payments"
        Public Const EditFutureScheduledPayments As String = "Edit Future Scheduled Payments"
        ''' <summary>
        ''' The identifier says PayrollDeduct, while the value says "Payroll Deduction".
        ''' </summary>
        Public Const EditPayrollDeductInformation As String = "Edit Payroll Deduction Information"

    End Class
End Namespace
