Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Billing

Namespace Objects.Policy
    ''' <summary>
    ''' Represents a <see cref="InsTableObject">policy</see>
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable(), DataContract([Namespace]:="http://schemas.example/common/objects/1.0")>
    <KnownType(GetType(Client))>
    Public Class ReadOnlyPolicy
        Inherits InsTableObject
        ''' <summary>
        ''' The Id of the Policy
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As IdValue
        ''' <summary>
        ''' The Non-Renewal Date
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="NonRenewDate", EmitDefaultValue:=False)>
        Protected m_NonRenewDate As InsDateTime
        ''' <summary>
        ''' The premium target for the policy
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="PremiumTarget", EmitDefaultValue:=False)>
        Protected m_PremiumTarget As Decimal
        ''' <summary>
        ''' True/False operator whether the policy was cancelled
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="Cancelled", EmitDefaultValue:=False)>
        Protected m_Cancelled As Boolean
        ''' <summary>
        ''' Auto/Manual Cancel Switch
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="AutoManualCancel", EmitDefaultValue:=False)>
        Protected m_AutoManualCancel As Integer
        ''' <summary>
        ''' Identifies the last User that referred the policy
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="QuoteSourceId", EmitDefaultValue:=False)>
        <Definition("Referred by User")>
        Protected m_QuoteSourceId As Integer
        ''' <summary>
        ''' Auto/Manual Cancellation Date
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="AutoManualCancelDate", EmitDefaultValue:=False)>
        Protected m_AutoManualCancelDate As InsDateTime
        ''' <summary>
        ''' The Carry Date
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="CarryDate", EmitDefaultValue:=False)>
        Protected m_CarryDate As InsDateTime
        ''' <summary>
        ''' If the policy is Non-Renewed than refer to the PolicyNonRenew or ReversalReason Tables
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="NonRenewReasonId", EmitDefaultValue:=False)>
        Protected m_NonRenewReasonId As Integer
        ''' <summary>
        ''' The Binder Date
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="BinderDate", EmitDefaultValue:=False)>
        Protected m_BinderDate As InsDateTime
        ''' <summary>
        ''' The Remainder Date
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ReminderDate", EmitDefaultValue:=False)>
        Protected m_ReminderDate As InsDateTime
        ''' <summary>
        ''' True/False as to whether the policy is quote number
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="CurrentPolicyIsQuoteNumber", EmitDefaultValue:=False)>
        Protected m_CurrentPolicyIsQuoteNumber As Boolean
        ''' <summary>
        ''' The current policy image number
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="CurrentPolicyimageNum", EmitDefaultValue:=False)>
        Protected m_CurrentPolicyimageNum As String
        ''' <summary>
        ''' The Non-Renew Notice Date
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="NonRenewNoticeDate", EmitDefaultValue:=False)>
        Protected m_NonRenewNoticeDate As InsDateTime
        ''' <summary>
        ''' The Auto/Manual Cancel Notice
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="AutoManualCancelNotice", EmitDefaultValue:=False)>
        Protected m_AutoManualCancelNotice As Integer
        ''' <summary>
        ''' The cancel image number
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="CancelImageNum", EmitDefaultValue:=False)>
        Protected m_CancelImageNum As Integer
        ''' <summary>
        ''' The first effective date
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="FirstEffectiveDate", EmitDefaultValue:=False)>
        Protected m_FirstEffectiveDate As InsDateTime
        ''' <summary>
        ''' Represents the LastImageNumber
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="LastImageNum", EmitDefaultValue:=False)>
        Protected m_LastImageNum As Integer
        ''' <summary>
        ''' Non Renewal Notice
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="NonRenewNotice", EmitDefaultValue:=False)>
        Protected m_NonRenewNotice As Integer
        ''' <summary>
        ''' The Original Quote Number that this policy was created from.
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="RewrittenFromPolicy", EmitDefaultValue:=False)>
        Protected m_RewrittenFromPolicy As String = String.Empty
        ''' <summary>
        ''' The Policy Status
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="PolicyCurrentStatusId", EmitDefaultValue:=False)>
        Protected m_PolicyCurrentStatusId As Integer
        ''' <summary>
        ''' The legal cancel date
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="LegalCancelDate", EmitDefaultValue:=False)>
        Protected m_LegalCancelDate As InsDateTime
        ''' <summary>
        ''' The cancelled date
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="CancelledOnDate", EmitDefaultValue:=False)>
        Protected m_CancelledOnDate As InsDateTime
        ''' <summary>
        ''' The ODEN cancel date
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="OdenCancelDate", EmitDefaultValue:=False)>
        Protected m_OdenCancelDate As InsDateTime
        ''' <summary>
        ''' The cancel date
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="CancelDate", EmitDefaultValue:=False)>
        Protected m_CancelDate As InsDateTime
        ''' <summary>
        ''' Values are 1-Yes 2-No 3-NoRenew
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="NonRenew", EmitDefaultValue:=False)>
        Protected m_NonRenew As Byte
        ''' <summary>
        ''' True/False whether the policy is a future cancel
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="FutureCancel", EmitDefaultValue:=False)>
        Protected m_FutureCancel As Boolean
        ''' <summary>
        ''' The final cancel notice
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="FinalCancelNotice", EmitDefaultValue:=False)>
        Protected m_FinalCancelNotice As Integer
        ''' <summary>
        ''' The Client Id
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Protected m_ClientId As IdValue
        ''' <summary>
        ''' The account number
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="AccountNum", EmitDefaultValue:=False)>
        Protected m_AccountNum As IdValue
        ''' <summary>
        ''' Auto/Manual Cancel Notice Date
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="AutoManualCancelNoticeDate", EmitDefaultValue:=False)>
        Protected m_AutoManualCancelNoticeDate As InsDateTime
        ''' <summary>
        ''' The reminder notice 
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ReminderNotice", EmitDefaultValue:=False)>
        Protected m_ReminderNotice As Integer
        ''' <summary>
        ''' Represents the Policy number
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)>
        Protected m_CurrentPolicy As String = String.Empty
        ''' <summary>
        ''' The active image number
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ActiveImageNum", EmitDefaultValue:=False)>
        Protected m_ActiveImageNum As Integer
        ''' <summary>
        ''' First date the policy was written
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="FirstWrittenDate", EmitDefaultValue:=False)>
        Protected m_FirstWrittenDate As InsDateTime
        ''' <summary>
        ''' Identifies the quote number of the original quote that the policy was created from
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="RewrittenFromPolicyId", EmitDefaultValue:=False)>
        Protected m_RewrittenFromPolicyId As Integer
        ''' <summary>
        ''' The Legal Cancel Notice flag
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="LegalCancelNotice", EmitDefaultValue:=False)>
        Protected m_LegalCancelNotice As Integer
        ''' <summary>
        ''' Billing Account Id
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
        Private m_BillingAccountId As Integer
        ''' <summary>
        ''' True/False as to whether the policy is locked
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="Locked", EmitDefaultValue:=False)>
        Protected m_Locked As Boolean
        ''' <summary>
        ''' The renewal expiration notice
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="RenewalExpirationNotice", EmitDefaultValue:=False)>
        Protected m_RenewalExpirationNotice As Integer
        ''' <summary>
        ''' The renewal expiration date
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="RenewalExpirationDate", EmitDefaultValue:=False)>
        Protected m_RenewalExpirationDate As InsDateTime
        ''' <summary>
        ''' True/False as to whether the policy is an interactive voice response exclusion
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="InteractiveVoiceResponseExclusion", EmitDefaultValue:=False)>
        Protected m_InteractiveVoiceResponseExclusion As Boolean
        ''' <summary>
        ''' The agency book transfer status identifier
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="AgencyBookTransferStatusId", EmitDefaultValue:=False)>
        Protected m_AgencyBookTransferStatusId As Integer
        ''' <summary>
        ''' Identifies the policy as Bound or Quote
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="IsCurrentlyBound", EmitDefaultValue:=False)>
        Protected m_IsCurrentlyBound As Boolean
        ''' <summary>
        ''' True/False as to whether the policy is a converted policy
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="IsConvertedPolicy", EmitDefaultValue:=False)>
        Protected m_IsConvertedPolicy As Boolean
        ''' <summary>
        ''' True/False as to whether the policy has completed renewal
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="PreprocessRenewalCompleted", EmitDefaultValue:=False)>
        Protected m_PreprocessRenewalCompleted As Boolean
        ''' <summary>
        ''' The hurricane blackout identifier
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="HurricaneBlackoutId", EmitDefaultValue:=False)>
        Protected m_HurricaneBlackoutId As Integer
        ''' <summary>
        ''' Identifies the policy image number that was rewritten
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="RewrittenFromPolicyImageNum", EmitDefaultValue:=False)>
        Protected m_RewrittenFromPolicyImageNum As Integer
        ''' <summary>
        ''' The first effective time.
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="FirstEffectiveTime", EmitDefaultValue:=False)>
        Protected m_FirstEffectiveTime As InsDateTime
        ''' <summary>
        ''' The sales center contact identifier
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="SalesCenterContactId", EmitDefaultValue:=False)>
        Protected m_SalesCenterContactId As Integer
        ''' <summary>
        ''' The policy original type.
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="PolicyOriginTypeId", EmitDefaultValue:=False)>
        Protected m_PolicyOriginTypeId As Integer
        ''' <summary>
        ''' The external submission number
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ExternalSubmissionNum", EmitDefaultValue:=False)>
        Protected m_ExternalSubmissionNum As String = String.Empty
        ''' <summary>
        ''' The collection notice flag
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="CollectionNotice", EmitDefaultValue:=False)>
        Protected m_CollectionNotice As Integer
        ''' <summary>
        ''' The Legacy Policy Number
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="LegacyPolicyNumber", EmitDefaultValue:=False)>
        Protected m_LegacyPolicyNumber As String = String.Empty
        ''' <summary>
        ''' The Roll To Company State Lob
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="RollToCompanyStateLobId", EmitDefaultValue:=False)>
        Protected m_RollToCompanyStateLobId As Integer
        ''' <summary>
        ''' The restricted policy type
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="RestrictedPolicyTypeId", EmitDefaultValue:=False)>
        Protected m_RestrictedPolicyTypeId As Integer
        ''' <summary>
        ''' The client
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="Client", EmitDefaultValue:=False)>
        Protected m_Client As ReadOnlyClient
        ''' <summary>
        ''' Policy is not eligible for Reinstate
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="DoNotReinstate", EmitDefaultValue:=False)>
        Protected m_DoNotReinstate As Boolean
        ''' <summary>
        ''' Comments entered by Underwriter during referral process
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ExternalUnderwriter", EmitDefaultValue:=False)>
        Protected m_ExternalUnderwriter As String
        ''' <summary>
        ''' Invoice reminder date.
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="InvoiceReminderDate", EmitDefaultValue:=False)>
        Protected m_InvoiceReminderDate As Date
        ''' <summary>
        ''' Status type of the invoice reminder notice.
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="InvoiceReminderNoticeStatusTypeId", EmitDefaultValue:=False)>
        Protected m_InvoiceReminderNoticeStatusTypeId As Byte
        ''' <summary>
        ''' Billing only policy (->no rater)
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="IsBillingOnly", EmitDefaultValue:=False)>
        Protected m_IsBillingOnly As Boolean
        ''' <summary>
        ''' True/False to determine whether a Client(s) is really who we think it is on a phone call. Used by Presentview 
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="IvrExclusion", EmitDefaultValue:=False)>
        Protected m_IvrExclusion As Boolean
        ''' <summary>
        ''' The last modified date of a locked policy.
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="LockedLastModifiedDate", EmitDefaultValue:=False)>
        Protected m_LockedLastModifiedDate As Date
        ''' <summary>
        ''' Identifies if rule engine quote was auto-generated by the SAQ.
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="SaqOriginated", EmitDefaultValue:=False)>
        Protected m_SaqOriginated As Boolean
        ''' <summary>
        ''' The first quote date
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="FirstQuoteDate", EmitDefaultValue:=False)>
        Protected m_FirstQuoteDate As InsDateTime


        ''' <summary>
        ''' Creates a new <see cref="ReadOnlyPolicy"/> object
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New(policy As Policy)
            ' policy must not be Nothing. This first member access throws a NullReferenceException
            ' before any field is set. The client is wrapped in a ReadOnlyClient rather than kept
            ' as the Policy's own Client object. Fields that are not assigned in this constructor
            ' keep their declared defaults.
            m_Client = New ReadOnlyClient(policy.Client)
            m_PolicyId = policy.PolicyId
            m_NonRenewDate = policy.NonRenewDate
            m_PremiumTarget = policy.PremiumTarget
            m_Cancelled = policy.Cancelled
            m_AutoManualCancel = policy.AutoManualCancel
            m_QuoteSourceId = policy.QuoteSourceId
            m_AutoManualCancelDate = policy.AutoManualCancelDate
            m_CarryDate = policy.CarryDate
            m_NonRenewReasonId = policy.NonRenewReasonId
            m_BinderDate = policy.BinderDate
            m_ReminderDate = policy.ReminderDate
            m_CurrentPolicyIsQuoteNumber = policy.CurrentPolicyIsQuoteNumber
            m_CurrentPolicyimageNum = policy.CurrentPolicyimageNum
            m_NonRenewNoticeDate = policy.NonRenewNoticeDate
            m_AutoManualCancelNotice = policy.AutoManualCancelNotice
            m_CancelImageNum = policy.CancelImageNum
            m_FirstEffectiveDate = policy.FirstEffectiveDate
            m_LastImageNum = policy.LastImageNum
            m_NonRenewNotice = policy.NonRenewNotice
            m_RewrittenFromPolicy = policy.RewrittenFromPolicy
            m_PolicyCurrentStatusId = policy.PolicyCurrentStatusId
            m_LegalCancelDate = policy.LegalCancelDate
            m_CancelledOnDate = policy.CancelledOnDate
            m_OdenCancelDate = policy.OdenCancelDate
            m_CancelDate = policy.CancelDate
            m_NonRenew = policy.NonRenew
            m_FutureCancel = policy.FutureCancel
            m_FinalCancelNotice = policy.FinalCancelNotice
            m_ClientId = policy.ClientId
            m_AccountNum = policy.AccountNum
            m_AutoManualCancelNoticeDate = policy.AutoManualCancelNoticeDate
            m_ReminderNotice = policy.ReminderNotice
            m_CurrentPolicy = policy.CurrentPolicy
            m_ActiveImageNum = policy.ActiveImageNum
            m_FirstWrittenDate = policy.FirstWrittenDate
            m_RewrittenFromPolicyId = policy.RewrittenFromPolicyId
            m_LegalCancelNotice = policy.LegalCancelNotice
            m_BillingAccountId = policy.BillingAccountId
            m_Locked = policy.Locked
            m_RenewalExpirationNotice = policy.RenewalExpirationNotice
            m_RenewalExpirationDate = policy.RenewalExpirationDate
            m_InteractiveVoiceResponseExclusion = policy.InteractiveVoiceResponseExclusion
            m_AgencyBookTransferStatusId = policy.AgencyBookTransferStatusId
            m_IsCurrentlyBound = policy.IsCurrentlyBound
            m_IsConvertedPolicy = policy.IsConvertedPolicy
            m_PreprocessRenewalCompleted = policy.PreprocessRenewalCompleted
            m_HurricaneBlackoutId = policy.HurricaneBlackoutId
            m_RewrittenFromPolicyImageNum = policy.RewrittenFromPolicyImageNum
            m_FirstEffectiveTime = policy.FirstEffectiveTime
            m_SalesCenterContactId = policy.SalesCenterContactId
            m_PolicyOriginTypeId = policy.PolicyOriginTypeId
            m_ExternalSubmissionNum = policy.ExternalSubmissionNum
            m_CollectionNotice = policy.CollectionNotice
            m_LegacyPolicyNumber = policy.LegacyPolicyNumber
            m_RollToCompanyStateLobId = policy.RollToCompanyStateLobId
            m_RestrictedPolicyTypeId = policy.RestrictedPolicyTypeId
            m_FirstQuoteDate = policy.FirstQuoteDate
            m_IsBillingOnly = policy.IsBillingOnly
        End Sub

        ''' <summary>
        ''' Creates a new <see cref="ReadOnlyPolicy"/> object
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New(policyTable As DataTable)
            ' A Nothing table or a table with no rows does not throw. It leaves every field at its
            ' default: the initialized strings stay String.Empty, and the IdValue getters still
            ' return empty IdValues.
            If policyTable Is Nothing OrElse policyTable.Rows.Count = 0 Then Exit Sub

            ' Only the first row is read, and any further rows are ignored. The Int32 key columns
            ' are wrapped in IdValue here, where the Policy constructor copies IdValues as they
            ' are.
            m_AccountNum = New IdValue(Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "account_num"))
            m_ActiveImageNum = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "activeimage_num")
            ' m_AddedDate, m_LastModifiedDate and m_pcAddedDate are not declared in this class and
            ' come from InsTableObject. Only this constructor fills them.
            m_AddedDate = Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "added_date")
            m_AgencyBookTransferStatusId = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "agencybooktransferstatus_id")
            m_AutoManualCancel = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "automancancel")
            ' Date columns are wrapped in InsDateTime so the serialization hooks can test them
            ' with IsEmpty and IsNothing. The column names here are the database names and do not
            ' always match the property names ("automancancel" feeds AutoManualCancel), so
            ' renaming a column needs a change only here.
            m_AutoManualCancelDate = New InsDateTime(Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "automancancel_date"))
            m_AutoManualCancelNotice = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "automancancelnotice")
            m_AutoManualCancelNoticeDate = New InsDateTime(Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "automancancelnotice_date"))
            m_BillingAccountId = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "billingaccount_id")
            m_BinderDate = New InsDateTime(Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "binder_date"))
            m_CancelDate = New InsDateTime(Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "cancel_date"))
            m_CancelImageNum = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "cancelimage_num")
            m_Cancelled = Utility.GetFieldValue(Of Boolean)(policyTable.Rows(0), "cancelled")
            m_CancelledOnDate = New InsDateTime(Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "cancelledon_date"))
            m_CarryDate = New InsDateTime(Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "carry_date"))
            m_ClientId = New IdValue(Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "client_id"))
            m_CollectionNotice = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "collection_notice")
            m_CurrentPolicy = Utility.GetFieldValue(Of String)(policyTable.Rows(0), "current_policy")
            m_CurrentPolicyIsQuoteNumber = Utility.GetFieldValue(Of Boolean)(policyTable.Rows(0), "current_policy_isquoteno")
            m_DoNotReinstate = Utility.GetFieldValue(Of Boolean)(policyTable.Rows(0), "do_not_reinstate")
            m_ExternalSubmissionNum = Utility.GetFieldValue(Of String)(policyTable.Rows(0), "external_submission_num")
            m_ExternalUnderwriter = Utility.GetFieldValue(Of String)(policyTable.Rows(0), "external_underwriter")
            m_FinalCancelNotice = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "finalcancelnotice")
            m_FirstEffectiveDate = New InsDateTime(Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "first_eff_date"))
            m_FirstEffectiveTime = New InsDateTime(Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "first_eff_time"))
            m_FirstWrittenDate = New InsDateTime(Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "firstwritten_date"))
            m_FutureCancel = Utility.GetFieldValue(Of Boolean)(policyTable.Rows(0), "futurecancel")
            m_HurricaneBlackoutId = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "hurricaneblackout_id")
            ' This date is kept as a plain Date, not wrapped in InsDateTime, to match the field
            ' type. It therefore takes no part in the empty/nothing handling of the serialization
            ' hooks.
            m_InvoiceReminderDate = Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "invoice_reminder_date")
            m_InvoiceReminderNoticeStatusTypeId = Utility.GetFieldValue(Of Byte)(policyTable.Rows(0), "invoiceremindernoticestatustype_id")
            m_IsBillingOnly = Utility.GetFieldValue(Of Boolean)(policyTable.Rows(0), "is_billing_only")
            m_IsConvertedPolicy = Utility.GetFieldValue(Of Boolean)(policyTable.Rows(0), "is_converted_policy")
            m_IsCurrentlyBound = Utility.GetFieldValue(Of Boolean)(policyTable.Rows(0), "iscurrentlybound")
            m_IvrExclusion = Utility.GetFieldValue(Of Boolean)(policyTable.Rows(0), "ivr_exclusion")
            m_LastModifiedDate = Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "last_modified_date")
            m_LastImageNum = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "lastimage_num")
            m_LegacyPolicyNumber = Utility.GetFieldValue(Of String)(policyTable.Rows(0), "legacy_policynumber")
            m_LegalCancelDate = New InsDateTime(Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "legalcancel_date"))
            m_LegalCancelNotice = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "legalcancelnotice")
            m_Locked = Utility.GetFieldValue(Of Boolean)(policyTable.Rows(0), "locked")
            ' Plain Date, like invoice_reminder_date, so it is not normalized when serialized.
            m_LockedLastModifiedDate = Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "locked_last_modified_date")
            m_NonRenew = Utility.GetFieldValue(Of Byte)(policyTable.Rows(0), "nonrenew")
            m_NonRenewDate = New InsDateTime(Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "nonrenew_date"))
            m_NonRenewNotice = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "nonrenewnotice")
            m_NonRenewNoticeDate = New InsDateTime(Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "nonrenewnotice_date"))
            m_NonRenewReasonId = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "nonrenewreason_id")
            m_OdenCancelDate = New InsDateTime(Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "odencancel_date"))
            m_pcAddedDate = Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "pcadded_date")
            m_PolicyId = New IdValue(Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "policy_id"))
            m_PolicyCurrentStatusId = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "policycurrentstatus_id")
            m_PolicyOriginTypeId = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "policyorigintype_id")
            m_PremiumTarget = Utility.GetFieldValue(Of Decimal)(policyTable.Rows(0), "premium_target")
            m_PreprocessRenewalCompleted = Utility.GetFieldValue(Of Boolean)(policyTable.Rows(0), "preprocessrenewal_completed")
            m_QuoteSourceId = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "quotesource_id")
            m_ReminderDate = New InsDateTime(Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "reminder_date"))
            m_ReminderNotice = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "remindernotice")
            m_RenewalExpirationDate = New InsDateTime(Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "renewalexpiration_date"))
            m_RenewalExpirationNotice = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "renewalexpirationnotice")
            m_RestrictedPolicyTypeId = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "restrictedpolicytype_id")
            m_RewrittenFromPolicy = Utility.GetFieldValue(Of String)(policyTable.Rows(0), "rewrittenfrom_policy")
            m_RewrittenFromPolicyId = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "rewrittenfrom_policy_id")
            m_RewrittenFromPolicyImageNum = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "rewrittenfrom_policyimage_num")
            m_RollToCompanyStateLobId = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "rollto_companystatelob_id")
            m_SalesCenterContactId = Utility.GetFieldValue(Of Int32)(policyTable.Rows(0), "salescenter_contact_id")
            m_SaqOriginated = Utility.GetFieldValue(Of Boolean)(policyTable.Rows(0), "saq_originated")
            ' first_quote_date is read last but is normalized with the other InsDateTime fields in
            ' the serialization hooks.
            m_FirstQuoteDate = New InsDateTime(Utility.GetFieldValue(Of Date)(policyTable.Rows(0), "first_quote_date"))

        End Sub

        ''' <summary>
        ''' Represents the Policy Id
        ''' </summary>
        Public ReadOnly Property PolicyId As IdValue
            Get
                ' Creates an empty IdValue on first read, so callers never receive Nothing,
                ' whichever constructor built the object. Reading this property also changes what
                ' is serialized. A PolicyId that was never set is omitted from the payload, but
                ' once it has been read, an empty IdValue is written.
                If m_PolicyId Is Nothing Then m_PolicyId = New IdValue
                Return m_PolicyId
            End Get
        End Property

        ''' <summary>
        ''' Represents the Non-Renewal Date
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property NonRenewDate As InsDateTime
            Get
                Return m_NonRenewDate
            End Get
        End Property

        ''' <summary>
        ''' Represents the target premium value for the policy
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property PremiumTarget As Decimal
            Get
                Return m_PremiumTarget
            End Get
        End Property

        ''' <summary>
        ''' Represents whether the policy is cancelled or not
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property Cancelled As Boolean
            Get
                Return m_Cancelled
            End Get
        End Property

        ''' <summary>
        ''' Represents whether the Auto/PolManual Cancel flag is 0 or 1
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property AutoManualCancel As Integer
            Get
                Return m_AutoManualCancel
            End Get
        End Property

        ''' <summary>
        ''' Identifies the last User that referred the policy
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property QuoteSourceId As Integer
            Get
                Return m_QuoteSourceId
            End Get
        End Property

        ''' <summary>
        ''' Represents the Auto/Manual Cancel Date
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property AutoManualCancelDate As InsDateTime
            Get
                Return m_AutoManualCancelDate
            End Get
        End Property

        ''' <summary>
        ''' Represents the Carry Date
        ''' </summary>
        Public ReadOnly Property CarryDate As InsDateTime
            Get
                Return m_CarryDate
            End Get
        End Property

        ''' <summary>
        ''' If the policy is Non-Renewed than refer to the PolicyNonRenew or ReversalReason Tables
        ''' </summary>
        Public ReadOnly Property NonRenewReasonId As Integer
            Get
                Return m_NonRenewReasonId
            End Get
        End Property

        ''' <summary>
        ''' The Binder Date
        ''' </summary>
        Public ReadOnly Property BinderDate As InsDateTime
            Get
                Return m_BinderDate
            End Get
        End Property

        ''' <summary>
        ''' Represents the next Reminder date
        ''' </summary>
        Public ReadOnly Property ReminderDate As InsDateTime
            Get
                Return m_ReminderDate
            End Get
        End Property

        ''' <summary>
        ''' Indicates whether the Policy Number is a quote number
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property CurrentPolicyIsQuoteNumber As Boolean
            Get
                Return m_CurrentPolicyIsQuoteNumber
            End Get
        End Property

        ''' <summary>
        ''' Represents the current policy image number
        ''' </summary>
        Public ReadOnly Property CurrentPolicyimageNum As String
            Get
                ' Unlike the other image numbers, this is a String. A blank value is sent as an
                ' omitted member and reads back as String.Empty.
                Return m_CurrentPolicyimageNum
            End Get
        End Property

        ''' <summary>
        ''' Represnets the NonRenewNoticeDate
        ''' </summary>
        Public ReadOnly Property NonRenewNoticeDate As InsDateTime
            Get
                Return m_NonRenewNoticeDate
            End Get
        End Property

        ''' <summary>
        ''' 1 is set when the notice is sent
        ''' </summary>
        Public ReadOnly Property AutoManualCancelNotice As Integer
            Get
                Return m_AutoManualCancelNotice
            End Get
        End Property

        ''' <summary>
        ''' Represents the CancelImageNumber
        ''' </summary>
        Public ReadOnly Property CancelImageNum As Integer
            Get
                Return m_CancelImageNum
            End Get
        End Property

        ''' <summary>
        ''' The First Effective Date
        ''' </summary>
        Public ReadOnly Property FirstEffectiveDate As InsDateTime
            Get
                Return m_FirstEffectiveDate
            End Get
        End Property

        ''' <summary>
        ''' Represents the LastImageNumber
        ''' </summary>
        Public ReadOnly Property LastImageNum As Integer
            Get
                Return m_LastImageNum
            End Get
        End Property

        ''' <summary>
        ''' Represents the NonRenewNotice
        ''' </summary>
        Public ReadOnly Property NonRenewNotice As Integer
            Get
                Return m_NonRenewNotice
            End Get
        End Property

        ''' <summary>
        ''' Represents the Originial Quote Number that is rewritten from a previous policy
        ''' </summary>
        Public ReadOnly Property RewrittenFromPolicy As String
            Get
                Return m_RewrittenFromPolicy
            End Get
        End Property

        ''' <summary>
        ''' Represents the Current Policy Status for the Policy
        ''' </summary>
        Public ReadOnly Property PolicyCurrentStatusId As Integer
            Get
                Return m_PolicyCurrentStatusId
            End Get
        End Property

        ''' <summary>
        ''' Represents the LegalCancelDate
        ''' </summary>
        Public ReadOnly Property LegalCancelDate As InsDateTime
            Get
                Return m_LegalCancelDate
            End Get
        End Property

        ''' <summary>
        ''' Represents the CancelledOn_Date
        ''' </summary>
        Public ReadOnly Property CancelledOnDate As InsDateTime
            Get
                Return m_CancelledOnDate
            End Get
        End Property

        ''' <summary>
        ''' Represents the ODEN Cancel Date
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public ReadOnly Property OdenCancelDate As InsDateTime
            Get
                Return m_OdenCancelDate
            End Get
        End Property

        ''' <summary>
        ''' Represents the CancelDate
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public ReadOnly Property CancelDate As InsDateTime
            Get
                Return m_CancelDate
            End Get
        End Property

        ''' <summary>
        ''' 1 = Yes, 2 = No, 3 = NoRenew
        ''' </summary>
        Public ReadOnly Property NonRenew As Byte
            Get
                Return m_NonRenew
            End Get
        End Property

        ''' <summary>
        ''' Represents the FutureCancel Flag
        ''' </summary>
        Public ReadOnly Property FutureCancel As Boolean
            Get
                Return m_FutureCancel
            End Get
        End Property

        ''' <summary>
        ''' Represents Final Cancel Notice
        ''' </summary>
        Public ReadOnly Property FinalCancelNotice As Integer
            Get
                Return m_FinalCancelNotice
            End Get
        End Property

        ''' <summary>
        ''' Represents the ClientId
        ''' </summary>
        Public ReadOnly Property ClientId As IdValue
            Get
                ' Same lazy default as PolicyId. Reading ClientId before serialization makes an
                ' empty IdValue appear in the payload where the member would otherwise be omitted.
                If m_ClientId Is Nothing Then m_ClientId = New IdValue
                Return m_ClientId
            End Get
        End Property

        ''' <summary>
        ''' Represents the AccountNum
        ''' </summary>
        Public Overridable ReadOnly Property AccountNum As IdValue
            Get
                ' Overridable, so a derived class can replace this lazy default. Code in this
                ' class that uses m_AccountNum directly bypasses any override.
                If m_AccountNum Is Nothing Then m_AccountNum = New IdValue
                Return m_AccountNum
            End Get
        End Property

        ''' <summary>
        ''' Represents the AutoManualCancelNoticeDate 
        ''' </summary>
        Public ReadOnly Property AutoManualCancelNoticeDate As InsDateTime
            Get
                Return m_AutoManualCancelNoticeDate
            End Get
        End Property

        ''' <summary>
        ''' Represents the Reminder Notice
        ''' </summary>
        Public ReadOnly Property ReminderNotice As Integer
            Get
                Return m_ReminderNotice
            End Get
        End Property

        ''' <summary>
        ''' Represents the Policy number
        ''' </summary>
        Public ReadOnly Property CurrentPolicy As String
            Get
                Return m_CurrentPolicy
            End Get
        End Property

        ''' <summary>
        ''' Represents the Active Image Num
        ''' </summary>
        Public ReadOnly Property ActiveImageNum As Integer
            Get
                Return m_ActiveImageNum
            End Get
        End Property

        ''' <summary>
        ''' First Written Date is the original written date the policy was added
        ''' </summary>
        Public ReadOnly Property FirstWrittenDate As InsDateTime
            Get
                Return m_FirstWrittenDate
            End Get
        End Property

        ''' <summary>
        ''' Identifies the quote number of the original quote that the policy was created from
        ''' </summary>
        Public ReadOnly Property RewrittenFromPolicyId As Integer
            Get
                Return m_RewrittenFromPolicyId
            End Get
        End Property

        ''' <summary>
        ''' Represents the 1 is set when the Legal Cancel Notice is Sent
        ''' </summary>
        Public ReadOnly Property LegalCancelNotice As Integer
            Get
                Return m_LegalCancelNotice
            End Get
        End Property

        ''' <summary>
        ''' The backing field is Private, unlike the other fields, which are Protected. A derived
        ''' class can read this value only through this property and cannot assign it.
        ''' </summary>
        Public ReadOnly Property BillingAccountId As Integer
            Get
                Return m_BillingAccountId
            End Get
        End Property

        ''' <summary>
        ''' Represents if the policy is Locked
        ''' </summary>
        Public ReadOnly Property Locked As Boolean
            Get
                Return m_Locked
            End Get
        End Property

        ''' <summary>
        ''' RenewalExpirationNotice Values are 1 = Notice Sent, 2 = Client Declined (Underwriters intervention needed), 3 = Awaiting Renewal Payment
        ''' </summary>
        Public ReadOnly Property RenewalExpirationNotice As Integer
            Get
                Return m_RenewalExpirationNotice
            End Get
        End Property

        ''' <summary>
        ''' Represents the Renewal Expiration Date
        ''' </summary>
        Public ReadOnly Property RenewalExpirationDate As InsDateTime
            Get
                Return m_RenewalExpirationDate
            End Get
        End Property

        ''' <summary>
        ''' This requires when policy contains drivers under the age of 20 and the policy states is WV or OK
        ''' throughout the life of the policy. The InteractivevoiceResponseExclusion flag is then set and the policy
        ''' cannot be issued until the client either removes the under age drivers or comes into the branch to sign the 
        ''' exclusions on the WV or OK auto application.
        ''' </summary>
        Public ReadOnly Property InteractiveVoiceResponseExclusion As Boolean
            Get
                Return m_InteractiveVoiceResponseExclusion
            End Get
        End Property

        ''' <summary>
        ''' Represents the status of book transfer 3 = Client Declined (Resend Not Renewed Invoice)
        ''' </summary>
        Public ReadOnly Property AgencyBookTransferStatusId As Integer
            Get
                Return m_AgencyBookTransferStatusId
            End Get
        End Property

        ''' <summary>
        ''' Represents if it is a Quote or Bound, 1 = Bound, 0 = Quote
        ''' </summary>
        Public ReadOnly Property IsCurrentlyBound As Boolean
            Get
                Return m_IsCurrentlyBound
            End Get
        End Property

        ''' <summary>
        ''' Represents if it is a Converted Policy. 1 = Yes, 2 = No
        ''' </summary>
        Public ReadOnly Property IsConvertedPolicy As Boolean
            Get
                Return m_IsConvertedPolicy
            End Get
        End Property

        ''' <summary>
        ''' Represents whether the Policy has gone through the PreProcessRenewal task. 0 If false, 1 if true
        ''' </summary>
        Public ReadOnly Property PreprocessRenewalCompleted As Boolean
            Get
                Return m_PreprocessRenewalCompleted
            End Get
        End Property

        ''' <summary>
        ''' Identifies if the policy has a blackout control code attached.
        ''' A policy is identified as having a blackout if it has a value to this field.
        ''' </summary>
        Public ReadOnly Property HurricaneBlackoutId As Integer
            Get
                Return m_HurricaneBlackoutId
            End Get
        End Property

        ''' <summary>
        ''' Identifies the policy image number of an image that is rewritten.
        ''' </summary>
        Public ReadOnly Property RewrittenFromPolicyImageNum As Integer
            Get
                Return m_RewrittenFromPolicyImageNum
            End Get
        End Property

        ''' <summary>
        ''' Represents the FirstEffective Time.
        ''' </summary>
        Public ReadOnly Property FirstEffectiveTime As InsDateTime
            Get
                Return m_FirstEffectiveTime
            End Get
        End Property

        ''' <summary>
        ''' The Policy Sales Center Contact Id
        ''' </summary>
        Public ReadOnly Property SalesCenterContactId As Integer
            Get
                Return m_SalesCenterContactId
            End Get
        End Property

        Public ReadOnly Property PolicyOriginTypeId As Integer
            Get
                Return m_PolicyOriginTypeId
            End Get
        End Property

        Public ReadOnly Property ExternalSubmissionNum As String
            Get
                Return m_ExternalSubmissionNum
            End Get
        End Property

        Public ReadOnly Property CollectionNotice As Integer
            Get
                Return m_CollectionNotice
            End Get
        End Property

        ''' <summary>
        ''' Legacy policy number for Legacy  
        ''' </summary>
        Public ReadOnly Property LegacyPolicyNumber As String
            Get
                Return m_LegacyPolicyNumber
            End Get
        End Property

        ''' <summary>
        ''' Identifies the company state LOB the renewing policy will be rolled to
        ''' </summary>
        Public ReadOnly Property RollToCompanyStateLobId As Integer
            Get
                Return m_RollToCompanyStateLobId
            End Get
        End Property

        Public ReadOnly Property RestrictedPolicyTypeId As Integer
            Get
                Return m_RestrictedPolicyTypeId
            End Get
        End Property

        ''' <summary>
        ''' The Client on the Policy
        ''' </summary>
        Public ReadOnly Property Client As ReadOnlyClient
            Get
                Return m_Client
            End Get
        End Property

        ''' <summary>
        ''' Within this class only the DataTable constructor assigns this value. An object built
        ''' from a Policy reports False.
        ''' </summary>
        Public ReadOnly Property DoNotReinstate As Boolean
            Get
                Return m_DoNotReinstate
            End Get
        End Property

        ''' <summary>
        ''' Can return Nothing. Its field has no initializer, and the serialization hooks leave it
        ''' untouched, unlike the other string fields.
        ''' </summary>
        Public ReadOnly Property ExternalUnderwriter As String
            Get
                Return m_ExternalUnderwriter
            End Get
        End Property

        ''' <summary>
        ''' A value that was never set is Date's default, 1/1/0001. With EmitDefaultValue:=False,
        ''' that default is left out of the payload and comes back as 1/1/0001 on the receiving
        ''' side.
        ''' </summary>
        Public ReadOnly Property InvoiceReminderDate As Date
            Get
                Return m_InvoiceReminderDate
            End Get
        End Property

        ''' <summary>
        ''' Stored as a Byte, so only status ids from 0 to 255 can be held. A value of 0 is omitted
        ''' from the payload.
        ''' </summary>
        Public ReadOnly Property InvoiceReminderNoticeStatusTypeId As Byte
            Get
                Return m_InvoiceReminderNoticeStatusTypeId
            End Get
        End Property

        Public ReadOnly Property IsBillingOnly As Boolean
            Get
                Return m_IsBillingOnly
            End Get
        End Property

        ''' <summary>
        ''' Within this class only the DataTable constructor fills this field. The Policy
        ''' constructor fills InteractiveVoiceResponseExclusion instead.
        ''' </summary>
        Public ReadOnly Property IvrExclusion As Boolean
            Get
                Return m_IvrExclusion
            End Get
        End Property

        ''' <summary>
        ''' Same as InvoiceReminderDate: an unset value is 1/1/0001, and it is omitted when
        ''' serialized.
        ''' </summary>
        Public ReadOnly Property LockedLastModifiedDate As Date
            Get
                Return m_LockedLastModifiedDate
            End Get
        End Property

        ''' <summary>
        ''' Identifies if rule engine quote was auto-generated by the SAQ.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property SaqOriginated As Boolean
            Get
                Return m_SaqOriginated
            End Get
        End Property

        ''' <summary>
        ''' The First Quote Date
        ''' </summary>
        Public ReadOnly Property FirstQuoteDate As InsDateTime
            Get
                Return m_FirstQuoteDate
            End Get
        End Property

#Region "Serialization Support"

        ''' <summary>
        ''' Runs on the live instance just before it is written. Blank strings and empty dates are
        ''' turned into Nothing so that, with EmitDefaultValue:=False on their DataMember
        ''' attributes, they are left out of the payload entirely. Because this changes the object
        ''' itself, OnSerializedMethod has to undo it afterwards. While serialization is running,
        ''' the string getters can return Nothing.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            'set all blank strings to nothing for serialization
            If String.IsNullOrWhiteSpace(m_CurrentPolicyimageNum) Then m_CurrentPolicyimageNum = Nothing
            ' IsNullOrWhiteSpace also catches strings that are only spaces. For example, a
            ' CurrentPolicy of "   " becomes Nothing here and comes back as String.Empty after
            ' serialization, so the spaces are lost on the sender as well as the receiver.
            If String.IsNullOrWhiteSpace(m_RewrittenFromPolicy) Then m_RewrittenFromPolicy = Nothing
            If String.IsNullOrWhiteSpace(m_CurrentPolicy) Then m_CurrentPolicy = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalSubmissionNum) Then m_ExternalSubmissionNum = Nothing
            If String.IsNullOrWhiteSpace(m_LegacyPolicyNumber) Then m_LegacyPolicyNumber = Nothing

            ' set all empty dates to nothing
            If m_NonRenewDate.IsEmpty() Then m_NonRenewDate.SetToNothing()
            ' Every InsDateTime field that the constructors fill must be listed here, in
            ' OnSerializedMethod and in OnDeserializedMethod. A field missing from any of the
            ' three lists will be serialized, restored or deserialized differently from the
            ' others. InvoiceReminderDate and LockedLastModifiedDate are plain Date fields, so
            ' they are not in these lists.
            If m_AutoManualCancelDate.IsEmpty() Then m_AutoManualCancelDate.SetToNothing()
            If m_CarryDate.IsEmpty() Then m_CarryDate.SetToNothing()
            If m_BinderDate.IsEmpty() Then m_BinderDate.SetToNothing()
            If m_ReminderDate.IsEmpty() Then m_ReminderDate.SetToNothing()
            If m_NonRenewNoticeDate.IsEmpty() Then m_NonRenewNoticeDate.SetToNothing()
            If m_FirstEffectiveDate.IsEmpty() Then m_FirstEffectiveDate.SetToNothing()
            If m_LegalCancelDate.IsEmpty() Then m_LegalCancelDate.SetToNothing()
            If m_CancelledOnDate.IsEmpty() Then m_CancelledOnDate.SetToNothing()
            If m_OdenCancelDate.IsEmpty() Then m_OdenCancelDate.SetToNothing()
            If m_CancelDate.IsEmpty() Then m_CancelDate.SetToNothing()
            If m_AutoManualCancelNoticeDate.IsEmpty() Then m_AutoManualCancelNoticeDate.SetToNothing()
            If m_FirstWrittenDate.IsEmpty() Then m_FirstWrittenDate.SetToNothing()
            If m_RenewalExpirationDate.IsEmpty() Then m_RenewalExpirationDate.SetToNothing()
            If m_FirstEffectiveTime.IsEmpty() Then m_FirstEffectiveTime.SetToNothing()
            If m_FirstQuoteDate.IsEmpty() Then m_FirstQuoteDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Puts the live object back after OnSerializingMethod. Strings that were blitted to
        ''' Nothing become String.Empty, and dates that were set to nothing become empty again, so
        ''' code that keeps using this instance after sending it does not meet Nothing. A string
        ''' that held Nothing before serialization (CurrentPolicyimageNum has no initializer) also
        ''' comes out as String.Empty.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            'set all null strings to empty for use in code
            If m_CurrentPolicyimageNum Is Nothing Then m_CurrentPolicyimageNum = String.Empty
            If m_RewrittenFromPolicy Is Nothing Then m_RewrittenFromPolicy = String.Empty
            If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
            If m_ExternalSubmissionNum Is Nothing Then m_ExternalSubmissionNum = String.Empty
            If m_LegacyPolicyNumber Is Nothing Then m_LegacyPolicyNumber = String.Empty

            ' set all nothing dates to empty
            If m_NonRenewDate.IsNothing() Then m_NonRenewDate.SetToEmpty()
            If m_AutoManualCancelDate.IsNothing() Then m_AutoManualCancelDate.SetToEmpty()
            If m_CarryDate.IsNothing() Then m_CarryDate.SetToEmpty()
            If m_BinderDate.IsNothing() Then m_BinderDate.SetToEmpty()
            If m_ReminderDate.IsNothing() Then m_ReminderDate.SetToEmpty()
            If m_NonRenewNoticeDate.IsNothing() Then m_NonRenewNoticeDate.SetToEmpty()
            If m_FirstEffectiveDate.IsNothing() Then m_FirstEffectiveDate.SetToEmpty()
            If m_LegalCancelDate.IsNothing() Then m_LegalCancelDate.SetToEmpty()
            If m_CancelledOnDate.IsNothing() Then m_CancelledOnDate.SetToEmpty()
            If m_OdenCancelDate.IsNothing() Then m_OdenCancelDate.SetToEmpty()
            If m_CancelDate.IsNothing() Then m_CancelDate.SetToEmpty()
            If m_AutoManualCancelNoticeDate.IsNothing() Then m_AutoManualCancelNoticeDate.SetToEmpty()
            If m_FirstWrittenDate.IsNothing() Then m_FirstWrittenDate.SetToEmpty()
            If m_RenewalExpirationDate.IsNothing() Then m_RenewalExpirationDate.SetToEmpty()
            If m_FirstEffectiveTime.IsNothing() Then m_FirstEffectiveTime.SetToEmpty()
            If m_FirstQuoteDate.IsNothing() Then m_FirstQuoteDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Members that were left out of the payload arrive as Nothing. The DataContractSerializer
        ''' does not run constructors or field initializers, so the "= String.Empty" initializers on
        ''' the fields do not apply either. This restores the same empty values a constructed object
        ''' would have. It must stay in step with OnSerializedMethod.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            'set all null strings to empty for use in code
            If m_CurrentPolicyimageNum Is Nothing Then m_CurrentPolicyimageNum = String.Empty
            If m_RewrittenFromPolicy Is Nothing Then m_RewrittenFromPolicy = String.Empty
            If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
            If m_ExternalSubmissionNum Is Nothing Then m_ExternalSubmissionNum = String.Empty
            If m_LegacyPolicyNumber Is Nothing Then m_LegacyPolicyNumber = String.Empty

            ' set all nothing dates to empty
            If m_NonRenewDate.IsNothing() Then m_NonRenewDate.SetToEmpty()
            If m_AutoManualCancelDate.IsNothing() Then m_AutoManualCancelDate.SetToEmpty()
            If m_CarryDate.IsNothing() Then m_CarryDate.SetToEmpty()
            If m_BinderDate.IsNothing() Then m_BinderDate.SetToEmpty()
            If m_ReminderDate.IsNothing() Then m_ReminderDate.SetToEmpty()
            If m_NonRenewNoticeDate.IsNothing() Then m_NonRenewNoticeDate.SetToEmpty()
            If m_FirstEffectiveDate.IsNothing() Then m_FirstEffectiveDate.SetToEmpty()
            If m_LegalCancelDate.IsNothing() Then m_LegalCancelDate.SetToEmpty()
            If m_CancelledOnDate.IsNothing() Then m_CancelledOnDate.SetToEmpty()
            If m_OdenCancelDate.IsNothing() Then m_OdenCancelDate.SetToEmpty()
            If m_CancelDate.IsNothing() Then m_CancelDate.SetToEmpty()
            If m_AutoManualCancelNoticeDate.IsNothing() Then m_AutoManualCancelNoticeDate.SetToEmpty()
            If m_FirstWrittenDate.IsNothing() Then m_FirstWrittenDate.SetToEmpty()
            If m_RenewalExpirationDate.IsNothing() Then m_RenewalExpirationDate.SetToEmpty()
            If m_FirstEffectiveTime.IsNothing() Then m_FirstEffectiveTime.SetToEmpty()
            If m_FirstQuoteDate.IsNothing() Then m_FirstQuoteDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
