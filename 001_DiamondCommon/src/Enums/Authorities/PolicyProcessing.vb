Namespace Enums.Authorities
    ''' <summary>
    ''' Holds the policy processing actions that can be granted, as string constants whose text is
    ''' the exact phrase to match. Casing, spacing and punctuation vary from value to value: some
    ''' are unspaced, some use lower-case words, and some contain "/", "-" or " - ". A value often
    ''' differs from its identifier, so any comparison should go through the constant. Being Consts,
    ''' changed values only show up in other assemblies after they are recompiled.
    ''' </summary>
    Public NotInheritable Class PolicyProcessing
        Public Const AccessClaims As String = "Access Claims"
        Public Const AccessPolicyClaimsList As String = "Access Policy Claims List"
        Public Const AccessBilling As String = "Access Billing"
        Public Const AccessNotes As String = "Access Notes"
        ''' <summary>
        ''' The value spells "Un-Nonrenew" and then "Non-Renewal" with hyphens, though the
        ''' identifier has none.
        ''' </summary>
        Public Const UnNonrenewAutoNonRenewal As String = "Un-Nonrenew Auto Non-Renewal"
        Public Const AcquireHeadquartersPendingTasks As String = "Acquire Headquarters Pending Tasks"
        Public Const DeleteTasks As String = "Delete Tasks"
        Public Const MovePolicy As String = "Move Policy"
        Public Const Save As String = "Save"
        Public Const Rate As String = "Rate"
        ''' <summary>
        ''' "Bind/Deny" keeps the slash between the two words.
        ''' </summary>
        Public Const BindDeny As String = "Bind/Deny"
        Public Const NewQuote As String = "New Quote"
        ''' <summary>
        ''' "Promote" is a prefix of "Promote Issue" on the next line, so a starts-with match on
        ''' this value would also accept PromoteIssue.
        ''' </summary>
        Public Const Promote As String = "Promote"
        Public Const PromoteIssue As String = "Promote Issue"
        Public Const Demote As String = "Demote"
        Public Const Delete As String = "Delete"
        Public Const Change As String = "Change"
        Public Const AccessBillingPreview As String = "Access Billing Preview"
        Public Const AccessPrintHistory As String = "Access Print History"
        Public Const AccessForms As String = "Access Forms"
        Public Const AccessAttachments As String = "Access Attachments"
        Public Const AccessPolicySummary As String = "Access Policy Summary"
        Public Const AccessTasks As String = "Access Tasks"
        Public Const AccessAgencyDetailControl As String = "Access Agency Detail Control"
        Public Const PrintQuote As String = "Print Quote"
        Public Const OpenViewTasks As String = "Open/View Tasks"
        Public Const AcquireAgencyPendingTasks As String = "Acquire Agency Pending Tasks"
        ''' <summary>
        ''' The identifier says AdditionalInterest, but the value is the short form "Edit AI";
        ''' AddAdditionalInterest and DeleteAdditionalInterest follow the same pattern.
        ''' </summary>
        Public Const EditAdditionalInterest As String = "Edit AI"
        Public Const UpdateClient As String = "Update Client"
        Public Const RetrieveClient As String = "Retrieve Client"
        ''' <summary>
        ''' The value contains a slash ("Company/LOB") and the identifier omits it. The next value
        ''' also writes "Allow manual" with a lower-case m.
        ''' </summary>
        Public Const CompanyLOBTieringOverall As String = "Company/LOB Tiering Overall"
        Public Const CompanyLOBTieringAllowmanual As String = "Company/LOB Tiering Allow manual"
        ''' <summary>
        ''' Only the first word is capitalised in "Reinstate with lapse", as in "Rewrite with lapse"
        ''' further down.
        ''' </summary>
        Public Const ReinstateWithLapse As String = "Reinstate with lapse"
        Public Const ReprintHistory As String = "Reprint History"
        Public Const AddAdditionalInterest As String = "Add AI"
        Public Const DeleteAdditionalInterest As String = "Delete AI"
        Public Const UnderwriterApproval As String = "Underwriter Approval"
        Public Const ContinueRating As String = "Continue Rating"
        ''' <summary>
        ''' The value has no spaces and equals the identifier, as AllowIssuanceOnSuspendedAgency
        ''' does.
        ''' </summary>
        Public Const AllowEditOnManualABT As String = "AllowEditOnManualABT"
        Public Const OverrideIssuanceValidation As String = "Override Issuance Validation"
        Public Const ReinstatementOfNonRenewal As String = "Reinstatement Of Non Renewal"
        Public Const RewriteWithLapse As String = "Rewrite with lapse"
        ''' <summary>
        ''' The two Policy Tiering values use " - " between their parts, so code that splits on a
        ''' hyphen will cut them in two.
        ''' </summary>
        Public Const PolicyTieringExceptionProcessing As String = "Policy Tiering - Exception Processing"
        Public Const PolicyTieringViewTiering As String = "Policy Tiering - View Tiering"
        Public Const CostEstimatorAccess As String = "Cost Estimator Access"
        Public Const IssueCancellation As String = "Issue Cancellation"
        Public Const IssueNewBusiness As String = "Issue New Business"
        Public Const IssueEndorsementPremiumFullTerm As String = "Issue Endorsement Premium Full Term"
        Public Const IssueEndorsementPremiumWrittenChange As String = "Issue Endorsement Premium Written Change"
        Public Const IssueRenewal As String = "Issue Renewal"
        Public Const IssueReinstatement As String = "Issue Reinstatement"
        ''' <summary>
        ''' Three Cancel-Rewrite values are spelled differently: "Issue Cancel-Rewrite" here, "Issue
        ''' ABT CancelRewrite" and "Issue Reinstatement Of ABT Cancel/Rewrite". Each has to be
        ''' matched exactly.
        ''' </summary>
        Public Const IssueCancelRewrite As String = "Issue Cancel-Rewrite"
        Public Const IssueRenewalUnderwriting As String = "Issue Renewal Underwriting"
        Public Const IssueNonRenewal As String = "Issue Non Renewal"
        Public Const IssueABTCancelRewrite As String = "Issue ABT CancelRewrite"
        Public Const AllowIssuanceOnSuspendedAgency As String = "AllowIssuanceOnSuspendedAgency"
        Public Const Audits As String = "Audits"
        Public Const ReverseAudit As String = "Reverse Audit"
        Public Const IssueAudit As String = "Issue Audit"
        Public Const SaveAuditWorkflow As String = "Save Audit Workflow"
        Public Const QueuePolicyForExport As String = "Queue Policy for Export"
        ''' <summary>
        ''' The identifier joins the numbers as SR2226, but the value is "Import SR22/SR26 Data".
        ''' </summary>
        Public Const ImportSR2226Data As String = "Import SR22/SR26 Data"
        Public Const AddEditDeleteAccidentsViolations As String = "Add/Edit/Delete Accidents Violations"
        Public Const ProcessOutOfSequenceTransactions As String = "Process Out of Sequence Transactions"
        Public Const ChangeLockStatus As String = "Change Lock Status"
        Public Const ModifyLockReason As String = "Modify Lock Reason"
        Public Const ReinstatementOnInforcePolicyWithLapse As String = "Reinstatement On Inforce Policy With Lapse"
        Public Const IssueReinstatementOfABTCancelRewrite As String = "Issue Reinstatement Of ABT Cancel/Rewrite"
        Public Const CanClearAddressValues As String = "Can Clear Address Values"
        Public Const CanManuallyVerifyAddress As String = "Can Manually Verify Address"
        Public Const FraudPreventionSearchLogApproval As String = "Fraud Prevention Search Log Approval"
        Public Const ModifyPolicyUnderwritingType As String = "Modify Policy Underwriting Type"
        Public Const OverrideEffectiveTime As String = "Override Effective Time"
        Public Const ModifyCoverageDefaultPlans As String = "Modify Coverage Default Plans"
        ''' <summary>
        ''' The value adds "information" after "GEO", and that word is missing from the identifier.
        ''' </summary>
        Public Const CanOverrideGEO As String = "Can Override GEO information"
        Public Const AllowNonEmployeeAccessToHeadquarters As String = "Allow Non-Employee Access To Headquarters"
        Public Const AccessGeoTaxInfo As String = "Access Geo Tax Info"
        Public Const AccessGeoTaxManualLookup As String = "Access Geo Tax Manual Lookup"
        ''' <summary>
        ''' Only the leading words are capitalised in "Allow New Quote option on all archived
        ''' quotes", so a case-sensitive match needs this exact casing.
        ''' </summary>
        Public Const AllowNewQuoteOptionOnAllArchivedQuotes As String = "Allow New Quote option on all archived quotes"
        Public Const AllowManualEffectiveDateChangeOnRenewalOffers As String = "Allow Manual Effective Date Change on Renewal Offers"
        Public Const OverrideRateBlackout As String = "Override Rate Blackout"
        Public Const OverridePromoteIssueBlackout As String = "Override Promote Issue Blackout"
        Public Const OverrideSubmitBlackout As String = "Override Submit Blackout"
        Public Const IssueReinstatementWithPaymentOnly As String = "Issue Reinstatement With Payment Only"
        Public Const EnableTierOverrideCheckBox As String = "Enable Tier Override Check Box"
        Public Const EditPrintHistoryOutputType As String = "Edit Print History Output Type"
        Public Const AllowCancellationsOnLockedPolicies As String = "Allow Cancellations on Locked Policies"
        Public Const AllowNonrenewalsOnLockedPolicies As String = "Allow Nonrenewals on Locked Policies"
        Public Const RewriteRenewalProRata As String = "Rewrite Renewal ProRata"
        Public Const IssueCancellationCorrection As String = "Issue Cancellation Correction"
        ''' <summary>
        ''' The value writes "from Print history" in lower case, unlike ReprintHistory and
        ''' AccessPrintHistory.
        ''' </summary>
        Public Const DeleteFormFromPrintHistory As String = "Delete Form from Print history"
        ''' <summary>
        ''' The identifier shortens the last word to Endt, but the value spells out "Endorsement".
        ''' </summary>
        Public Const AllowAgencyChangeOnEndt As String = "Allow Agency Change On Endorsement"
        Public Const AllowFinancialAgencyChange As String = "Allow Financial Agency Change"
    End Class
End Namespace
