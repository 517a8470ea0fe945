' Holds one policy record as a serializable data object, with each column-backed value mapped to a
' field and also exposed as a data contract member, plus the related collections and objects
' loaded alongside the policy. Every setter sends its write through SetFieldValue, inherited from
' InsTableObject, along with the property's name. Reference-typed identifiers and most collections
' are created lazily on first read. The Children property registers sixteen related members by
' name with a getter and a setter. Three serialization callbacks turn blank strings and empty
' dates into Nothing before writing, then restore them after writing and after reading, so code
' outside serialization sees empty values rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.DTOs
Imports Diamond.Common.Objects.Billing
Imports Diamond.Common.Objects.Printing
Imports Diamond.Common.Objects.PayrollDeduction

Namespace Objects.Policy
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(Account))>
    <KnownType(GetType(Client))>
    <KnownType(GetType(FutureEvent))>
    <KnownType(GetType(History))>
    <KnownType(GetType(Claims.Claim))>
    <KnownType(GetType(Printing.PolicyPrintDistribution))>
    <KnownType(GetType(ExperienceModification))>
    <KnownType(GetType(PolicyChecklistItem))>
    <KnownType(GetType(PayrollDeductionAccount))>
    <KnownType(GetType(PayrollDeductionEmployee))>
    <KnownType(GetType(PayrollDeductionEmployer))>
    <KnownType(GetType(PayrollDeductionEmployerContact))>
    <KnownType(GetType(PayrollDeductionGroup))>
    <KnownType(GetType(PayrollDeductionGroupContact))>
    <KnownType(GetType(PayrollDeductionInstallmentSchedule))>
    <KnownType(GetType(PayrollDeductionType))>
    <DataTable("connection_company", "Policy", "policy_id", New String() {"policy_id"})>
    Partial Public Class Policy
        Inherits InsTableObject

        ''' <summary>
        ''' Gives five string fields a starting value of String.Empty, so callers reading them on a
        ''' newly built policy get an empty string rather than Nothing. DataContractSerializer and
        ''' BinaryFormatter both skip this constructor when rebuilding an object, which is why
        ''' OnDeserializedMethod repeats the empty-string defaulting for most of these fields.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            m_RewrittenFromPolicy = String.Empty   ' Needed for correct handling during "New" operation.
            m_CurrentPolicy = String.Empty
            ' Zero is already the Integer default, so this assignment does not change the field's
            ' value. It only makes the starting state explicit next to the string defaults.
            m_PolicyLockedReasonId = 0
            ' ExternalSubmissionNum and LegacyPolicyNumber are also in the serialization
            ' callbacks. After a round trip through a serializer they are still String.Empty, not
            ' Nothing.
            m_ExternalSubmissionNum = String.Empty
            m_LegacyPolicyNumber = String.Empty
            ' ReferredByAdditionalInformation is not among the string fields the serialization
            ' callbacks convert. When its element is absent on read, the field keeps the Nothing
            ' that the serializer leaves, not this empty string.
            m_ReferredByAdditionalInformation = String.Empty
        End Sub

        ''' <summary>
        ''' policy_id is both the key column listed in the class's DataTable attribute and this
        ''' field's DataField. With EmitDefaultValue False, a field that has never been read or set
        ''' is still Nothing and is left out of the serialized output.
        ''' </summary>
        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As IdValue
        Public Property PolicyId() As IdValue
            Get
                ' Creates an IdValue on first read, so this getter never returns Nothing. A caller
                ' can chain straight onto PolicyId without a null check, but the read itself
                ' changes the field from Nothing to an instance.
                If m_PolicyId Is Nothing Then m_PolicyId = New IdValue()
                Return m_PolicyId
            End Get
            Set(value As IdValue)
                ' Scalar setters like this one pass three arguments to SetFieldValue. The
                ' collection and child-object setters further down pass an extra False as a fourth
                ' argument.
                SetFieldValue(m_PolicyId, value, "PolicyId")
            End Set
        End Property

        ''' <summary>
        ''' Represents the date the policy will no longer be renewed
        ''' </summary>
        <DataField("nonrenew_date")>
        <DataMember(Name:="NonRenewDate", EmitDefaultValue:=False)>
        Protected m_NonRenewDate As InsDateTime
        Public Property NonRenewDate() As InsDateTime
            Get
                Return m_NonRenewDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_NonRenewDate, value, "NonRenewDate")
            End Set
        End Property

        ''' <summary>
        ''' Represents the premium target associated to the policy
        ''' </summary>
        <DataField("premium_target")>
        <DataMember(Name:="PremiumTarget", EmitDefaultValue:=False)>
        Protected m_PremiumTarget As Decimal
        ''' <summary>
        ''' With EmitDefaultValue False, a PremiumTarget of 0 is not written to the data contract. A
        ''' receiver cannot tell a target explicitly set to 0 from one never set, because both
        ''' arrive as 0.
        ''' </summary>
        Public Property PremiumTarget() As Decimal
            Get
                Return m_PremiumTarget
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumTarget, value, "PremiumTarget")
            End Set
        End Property

        ''' <summary>
        ''' As with the other Boolean members, False is the default and is not emitted. Only a
        ''' cancelled policy (True) carries this element on the wire.
        ''' </summary>
        <DataField("cancelled")>
        <DataMember(Name:="Cancelled", EmitDefaultValue:=False)>
        Protected m_Cancelled As Boolean
        Public Property Cancelled() As Boolean
            Get
                Return m_Cancelled
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Cancelled, value, "Cancelled")
            End Set
        End Property

        <DataField("automancancel")>
        <DataMember(Name:="AutoManualCancel", EmitDefaultValue:=False)>
        Protected m_AutoManualCancel As Integer
        ''' <summary>
        ''' Stored as a plain Integer with no range check here. Any value, including negatives, is
        ''' passed straight to SetFieldValue.
        ''' </summary>
        Public Property AutoManualCancel() As Integer
            Get
                Return m_AutoManualCancel
            End Get
            Set(value As Integer)
                SetFieldValue(m_AutoManualCancel, value, "AutoManualCancel")
            End Set
        End Property

        ''' <summary>
        ''' Represents the identifier associated to the referred by user
        ''' </summary>
        <DataField("quotesource_id")>
        <Definition("Referred by User")>
        <DataMember(Name:="QuoteSourceId", EmitDefaultValue:=False)>
        Protected m_QuoteSourceId As Integer
        ''' <summary>
        ''' Besides the column and contract names, this field carries a Definition attribute with a
        ''' display label. The contract name QuoteSourceId follows the column name quotesource_id,
        ''' not that label.
        ''' </summary>
        Public Property QuoteSourceId() As Integer
            Get
                Return m_QuoteSourceId
            End Get
            Set(value As Integer)
                SetFieldValue(m_QuoteSourceId, value, "QuoteSourceId")
            End Set
        End Property

        <DataField("automancancel_date")>
        <DataMember(Name:="AutoManualCancelDate", EmitDefaultValue:=False)>
        Protected m_AutoManualCancelDate As InsDateTime
        Public Property AutoManualCancelDate() As InsDateTime
            Get
                Return m_AutoManualCancelDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_AutoManualCancelDate, value, "AutoManualCancelDate")
            End Set
        End Property

        <DataField("carry_date")>
        <DataMember(Name:="CarryDate", EmitDefaultValue:=False)>
        Protected m_CarryDate As InsDateTime
        ''' <summary>
        ''' CarryDate, like the other InsDateTime members, takes part in the empty-to-Nothing
        ''' conversion in OnSerializingMethod and is restored by the two later callbacks.
        ''' </summary>
        Public Property CarryDate() As InsDateTime
            Get
                Return m_CarryDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_CarryDate, value, "CarryDate")
            End Set
        End Property

        <DataField("nonrenewreason_id")>
        <DataMember(Name:="NonRenewReasonId", EmitDefaultValue:=False)>
        Protected m_NonRenewReasonId As Integer
        Public Property NonRenewReasonId() As Integer
            Get
                Return m_NonRenewReasonId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NonRenewReasonId, value, "NonRenewReasonId")
            End Set
        End Property

        <DataField("binder_date")>
        <DataMember(Name:="BinderDate", EmitDefaultValue:=False)>
        Protected m_BinderDate As InsDateTime
        Public Property BinderDate() As InsDateTime
            Get
                Return m_BinderDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_BinderDate, value, "BinderDate")
            End Set
        End Property

        ''' <summary>
        ''' Represents the date to generate reminder notice for a renewal policy
        ''' </summary>
        <DataField("reminder_date")>
        <DataMember(Name:="ReminderDate", EmitDefaultValue:=False)>
        Protected m_ReminderDate As InsDateTime
        Public Property ReminderDate() As InsDateTime
            Get
                Return m_ReminderDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ReminderDate, value, "ReminderDate")
            End Set
        End Property

        ''' <summary>
        ''' A Boolean flag stored beside the CurrentPolicy string. Nothing in this class checks the
        ''' flag against the string's content.
        ''' </summary>
        <DataField("current_policy_isquoteno")>
        <DataMember(Name:="CurrentPolicyIsQuoteNumber", EmitDefaultValue:=False)>
        Protected m_CurrentPolicyIsQuoteNumber As Boolean
        Public Property CurrentPolicyIsQuoteNumber() As Boolean
            Get
                Return m_CurrentPolicyIsQuoteNumber
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CurrentPolicyIsQuoteNumber, value, "CurrentPolicyIsQuoteNumber")
            End Set
        End Property

        ''' <summary>
        ''' This field has a DataMember but no DataField, unlike the column-backed fields around it.
        ''' It appears only in the data contract and is first in the list of strings the
        ''' serialization callbacks blank out and restore.
        ''' </summary>
        <DataMember(Name:="CurrentPolicyimageNum", EmitDefaultValue:=False)>
        Protected m_CurrentPolicyimageNum As String
        ''' <summary>
        ''' This string image number is separate from the Integer image-number members
        ''' (CancelImageNum, LastImageNum, ActiveImageNum, RewrittenFromPolicyImageNum). This class
        ''' does nothing to keep them in step.
        ''' </summary>
        Public Property CurrentPolicyimageNum() As String
            Get
                Return m_CurrentPolicyimageNum
            End Get
            Set(value As String)
                SetFieldValue(m_CurrentPolicyimageNum, value, "CurrentPolicyimageNum")
            End Set
        End Property

        ''' <summary>
        ''' Represents the date the not renew notice was created
        ''' </summary>
        <DataField("nonrenewnotice_date")>
        <DataMember(Name:="NonRenewNoticeDate", EmitDefaultValue:=False)>
        Protected m_NonRenewNoticeDate As InsDateTime
        Public Property NonRenewNoticeDate() As InsDateTime
            Get
                Return m_NonRenewNoticeDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_NonRenewNoticeDate, value, "NonRenewNoticeDate")
            End Set
        End Property

        <DataField("automancancelnotice")>
        <DataMember(Name:="AutoManualCancelNotice", EmitDefaultValue:=False)>
        Protected m_AutoManualCancelNotice As Integer
        Public Property AutoManualCancelNotice() As Integer
            Get
                Return m_AutoManualCancelNotice
            End Get
            Set(value As Integer)
                SetFieldValue(m_AutoManualCancelNotice, value, "AutoManualCancelNotice")
            End Set
        End Property

        <DataField("cancelimage_num")>
        <DataMember(Name:="CancelImageNum", EmitDefaultValue:=False)>
        Protected m_CancelImageNum As Integer
        ''' <summary>
        ''' An Integer image number; the value 0 is not emitted on the wire.
        ''' </summary>
        Public Property CancelImageNum() As Integer
            Get
                Return m_CancelImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_CancelImageNum, value, "CancelImageNum")
            End Set
        End Property

        <DataField("first_eff_date")>
        <DataMember(Name:="FirstEffectiveDate", EmitDefaultValue:=False)>
        Protected m_FirstEffectiveDate As InsDateTime
        Public Property FirstEffectiveDate() As InsDateTime
            Get
                Return m_FirstEffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_FirstEffectiveDate, value, "FirstEffectiveDate")
            End Set
        End Property

        ''' <summary>
        ''' The last image number for a policy
        ''' </summary>
        <DataField("lastimage_num")>
        <DataMember(Name:="LastImageNum", EmitDefaultValue:=False)>
        Protected m_LastImageNum As Integer
        ''' <summary>
        ''' Plain Integer with no relation to ActiveImageNum enforced here. The setter accepts any
        ''' value, including one lower than ActiveImageNum.
        ''' </summary>
        Public Property LastImageNum() As Integer
            Get
                Return m_LastImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_LastImageNum, value, "LastImageNum")
            End Set
        End Property

        ''' <summary>
        ''' Represents the status of the not renew notice for the policy
        ''' </summary>
        <DataField("nonrenewnotice")>
        <DataMember(Name:="NonRenewNotice", EmitDefaultValue:=False)>
        Protected m_NonRenewNotice As Integer
        Public Property NonRenewNotice() As Integer
            Get
                Return m_NonRenewNotice
            End Get
            Set(value As Integer)
                SetFieldValue(m_NonRenewNotice, value, "NonRenewNotice")
            End Set
        End Property

        ''' <summary>
        ''' If quote was renewed from a previous policy then the value of rewrittenfrom_policy = Previous quote number.
        ''' </summary>
        ''' <returns>String value representing the previous quote number if it was renewed.</returns>
        <DataField("rewrittenfrom_policy")>
        <DataMember(Name:="RewrittenFromPolicy", EmitDefaultValue:=False)>
        Protected m_RewrittenFromPolicy As String
        ''' <summary>
        ''' The constructor sets this field to String.Empty, and the existing comment there marks
        ''' that default as needed. The serialization callbacks keep it non-null across a round
        ''' trip: a whitespace-only value such as "  " is written as absent and comes back as
        ''' String.Empty on both the sending and the receiving object.
        ''' </summary>
        Public Property RewrittenFromPolicy() As String
            Get
                Return m_RewrittenFromPolicy
            End Get
            Set(value As String)
                SetFieldValue(m_RewrittenFromPolicy, value, "RewrittenFromPolicy")
            End Set
        End Property

        ''' <summary>
        ''' The current policy status indicates the state of the policy which includes the quote state.
        ''' </summary>
        ''' <returns>Integer value that represents the current policy status.</returns>
        <DataField("policycurrentstatus_id")>
        <DataMember(Name:="PolicyCurrentStatusId", EmitDefaultValue:=False)>
        Protected m_PolicyCurrentStatusId As Integer
        ''' <summary>
        ''' Integer status code passed through unchanged; the setter does no validation or lookup of
        ''' the value.
        ''' </summary>
        Public Property PolicyCurrentStatusId() As Integer
            Get
                Return m_PolicyCurrentStatusId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyCurrentStatusId, value, "PolicyCurrentStatusId")
            End Set
        End Property

        <DataField("legalcancel_date")>
        <DataMember(Name:="LegalCancelDate", EmitDefaultValue:=False)>
        Protected m_LegalCancelDate As InsDateTime
        Public Property LegalCancelDate() As InsDateTime
            Get
                Return m_LegalCancelDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_LegalCancelDate, value, "LegalCancelDate")
            End Set
        End Property

        ''' <summary>
        ''' Represents the cancelled on date
        ''' </summary>
        <DataField("cancelledon_date")>
        <DataMember(Name:="CancelledOnDate", EmitDefaultValue:=False)>
        Protected m_CancelledOnDate As InsDateTime
        Public Property CancelledOnDate() As InsDateTime
            Get
                Return m_CancelledOnDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_CancelledOnDate, value, "CancelledOnDate")
            End Set
        End Property

        <DataField("odencancel_date")>
        <DataMember(Name:="OdenCancelDate", EmitDefaultValue:=False)>
        Protected m_OdenCancelDate As InsDateTime
        Public Property OdenCancelDate() As InsDateTime
            Get
                Return m_OdenCancelDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_OdenCancelDate, value, "OdenCancelDate")
            End Set
        End Property

        <DataField("cancel_date")>
        <DataMember(Name:="CancelDate", EmitDefaultValue:=False)>
        Protected m_CancelDate As InsDateTime
        Public Property CancelDate() As InsDateTime
            Get
                Return m_CancelDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_CancelDate, value, "CancelDate")
            End Set
        End Property

        <DataField("nonrenew")>
        <DataMember(Name:="NonRenew", EmitDefaultValue:=False)>
        Protected m_NonRenew As Byte
        ''' <summary>
        ''' Stored as a Byte, so the valid range is 0 to 255. A default of 0 is omitted when
        ''' serialized.
        ''' </summary>
        Public Property NonRenew() As Byte
            Get
                Return m_NonRenew
            End Get
            Set(value As Byte)
                SetFieldValue(m_NonRenew, value, "NonRenew")
            End Set
        End Property

        ''' <summary>
        ''' Indicates whether a cancelation for the policy is to take place in the future
        ''' </summary>
        <DataField("futurecancel")>
        <DataMember(Name:="FutureCancel", EmitDefaultValue:=False)>
        Protected m_FutureCancel As Boolean
        ''' <summary>
        ''' Boolean flag with no link in this class to CancelDate or the other cancellation dates.
        ''' Setting it does not change any date field.
        ''' </summary>
        Public Property FutureCancel() As Boolean
            Get
                Return m_FutureCancel
            End Get
            Set(value As Boolean)
                SetFieldValue(m_FutureCancel, value, "FutureCancel")
            End Set
        End Property

        <DataField("finalcancelnotice")>
        <DataMember(Name:="FinalCancelNotice", EmitDefaultValue:=False)>
        Protected m_FinalCancelNotice As Integer
        Public Property FinalCancelNotice() As Integer
            Get
                Return m_FinalCancelNotice
            End Get
            Set(value As Integer)
                SetFieldValue(m_FinalCancelNotice, value, "FinalCancelNotice")
            End Set
        End Property

        ''' <summary>
        ''' Represents the internal number for a policy client
        ''' </summary>
        <DataField("client_id")>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Protected m_ClientId As IdValue
        ''' <summary>
        ''' Same lazy creation as PolicyId: if the field is Nothing when read, a new IdValue is
        ''' stored and returned. Code that wants to know whether a client id was ever loaded has to
        ''' check the field itself, because the property always produces an instance.
        ''' </summary>
        Public Property ClientId() As IdValue
            Get
                If m_ClientId Is Nothing Then
                    m_ClientId = New IdValue
                End If
                Return m_ClientId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ClientId, value, "ClientId")
            End Set
        End Property

        ''' <summary>
        ''' Represents the account number associated to a policy account
        ''' </summary>
        <DataField("account_num")>
        <DataMember(Name:="AccountNum", EmitDefaultValue:=False)>
        Protected m_AccountNum As IdValue
        ''' <summary>
        ''' The only Overridable property in this class. A derived class that overrides it replaces
        ''' both the lazy IdValue creation and the SetFieldValue call shown here.
        ''' </summary>
        Public Overridable Property AccountNum() As IdValue
            Get
                If m_AccountNum Is Nothing Then
                    m_AccountNum = New IdValue
                End If
                Return m_AccountNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_AccountNum, value, "AccountNum")
            End Set
        End Property

        <DataField("automancancelnotice_date")>
        <DataMember(Name:="AutoManualCancelNoticeDate", EmitDefaultValue:=False)>
        Protected m_AutoManualCancelNoticeDate As InsDateTime
        Public Property AutoManualCancelNoticeDate() As InsDateTime
            Get
                Return m_AutoManualCancelNoticeDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_AutoManualCancelNoticeDate, value, "AutoManualCancelNoticeDate")
            End Set
        End Property

        <DataField("remindernotice")>
        <DataMember(Name:="ReminderNotice", EmitDefaultValue:=False)>
        Protected m_ReminderNotice As Integer
        Public Property ReminderNotice() As Integer
            Get
                Return m_ReminderNotice
            End Get
            Set(value As Integer)
                SetFieldValue(m_ReminderNotice, value, "ReminderNotice")
            End Set
        End Property

        <DataField("current_policy")>
        <DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)>
        Protected m_CurrentPolicy As String
        ''' <summary>
        ''' The constructor defaults this field to String.Empty, and all three serialization
        ''' callbacks include it. A value of only whitespace does not survive serialization:
        ''' OnSerializing turns it into Nothing and OnSerialized then sets String.Empty.
        ''' </summary>
        Public Property CurrentPolicy() As String
            Get
                Return m_CurrentPolicy
            End Get
            Set(value As String)
                SetFieldValue(m_CurrentPolicy, value, "CurrentPolicy")
            End Set
        End Property

        <DataField("activeimage_num")>
        <DataMember(Name:="ActiveImageNum", EmitDefaultValue:=False)>
        Protected m_ActiveImageNum As Integer
        Public Property ActiveImageNum() As Integer
            Get
                Return m_ActiveImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ActiveImageNum, value, "ActiveImageNum")
            End Set
        End Property

        <DataField("firstwritten_date")>
        <DataMember(Name:="FirstWrittenDate", EmitDefaultValue:=False)>
        Protected m_FirstWrittenDate As InsDateTime
        Public Property FirstWrittenDate() As InsDateTime
            Get
                Return m_FirstWrittenDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_FirstWrittenDate, value, "FirstWrittenDate")
            End Set
        End Property

        <DataField("rewrittenfrom_policy_id")>
        <DataMember(Name:="RewrittenFromPolicyId", EmitDefaultValue:=False)>
        Protected m_RewrittenFromPolicyId As Integer
        ''' <summary>
        ''' An Integer id for the source policy, kept separately from the RewrittenFromPolicy string
        ''' and RewrittenFromPolicyImageNum. This class does not keep the three consistent with each
        ''' other.
        ''' </summary>
        Public Property RewrittenFromPolicyId() As Integer
            Get
                Return m_RewrittenFromPolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_RewrittenFromPolicyId, value, "RewrittenFromPolicyId")
            End Set
        End Property

        <DataField("legalcancelnotice")>
        <DataMember(Name:="LegalCancelNotice", EmitDefaultValue:=False)>
        Protected m_LegalCancelNotice As Integer
        Public Property LegalCancelNotice() As Integer
            Get
                Return m_LegalCancelNotice
            End Get
            Set(value As Integer)
                SetFieldValue(m_LegalCancelNotice, value, "LegalCancelNotice")
            End Set
        End Property

        ''' <summary>
        ''' Declared Private rather than Protected, unlike most backing fields. Derived classes must
        ''' go through the BillingAccountId property to read or write it.
        ''' </summary>
        <DataField("billingaccount_id")>
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
        Private m_BillingAccountId As Integer
        Public Property BillingAccountId() As Integer
            Get
                Return m_BillingAccountId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingAccountId, value, "BillingAccountId")
            End Set
        End Property

        <DataField("locked")>
        <DataMember(Name:="Locked", EmitDefaultValue:=False)>
        Protected m_Locked As Boolean
        ''' <summary>
        ''' Locked and PolicyLockedReasonId are independent fields. Setting Locked to False does not
        ''' clear the reason id, which the constructor starts at 0.
        ''' </summary>
        Public Property Locked() As Boolean
            Get
                Return m_Locked
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Locked, value, "Locked")
            End Set
        End Property

        <DataField("policylockedreason_id")>
        <DataMember(Name:="PolicyLockedReasonId", EmitDefaultValue:=False)>
        Protected m_PolicyLockedReasonId As Integer
        Public Property PolicyLockedReasonId() As Integer
            Get
                Return m_PolicyLockedReasonId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyLockedReasonId, value, "PolicyLockedReasonId")
            End Set
        End Property

        <DataField("renewalexpirationnotice")>
        <DataMember(Name:="RenewalExpirationNotice", EmitDefaultValue:=False)>
        Protected m_RenewalExpirationNotice As Integer
        Public Property RenewalExpirationNotice() As Integer
            Get
                Return m_RenewalExpirationNotice
            End Get
            Set(value As Integer)
                SetFieldValue(m_RenewalExpirationNotice, value, "RenewalExpirationNotice")
            End Set
        End Property

        ''' <summary>
        ''' Represents the renewal expiration date of the policy
        ''' </summary>
        <DataField("renewalexpiration_date")>
        <DataMember(Name:="RenewalExpirationDate", EmitDefaultValue:=False)>
        Protected m_RenewalExpirationDate As InsDateTime
        Public Property RenewalExpirationDate() As InsDateTime
            Get
                Return m_RenewalExpirationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_RenewalExpirationDate, value, "RenewalExpirationDate")
            End Set
        End Property

        <DataField("ivr_exclusion")>
        <DataMember(Name:="InteractiveVoiceResponseExclusion", EmitDefaultValue:=False)>
        Protected m_InteractiveVoiceResponseExclusion As Boolean
        ''' <summary>
        ''' The DataMember name InteractiveVoiceResponseExclusion differs from the column name
        ''' ivr_exclusion. The wire contract depends on the DataMember name, so renaming the
        ''' property alone would not change the serialized element name.
        ''' </summary>
        Public Property InteractiveVoiceResponseExclusion() As Boolean
            Get
                Return m_InteractiveVoiceResponseExclusion
            End Get
            Set(value As Boolean)
                SetFieldValue(m_InteractiveVoiceResponseExclusion, value, "InteractiveVoiceResponseExclusion")
            End Set
        End Property

        <DataField("agencybooktransferstatus_id")>
        <DataMember(Name:="AgencyBookTransferStatusId", EmitDefaultValue:=False)>
        Protected m_AgencyBookTransferStatusId As Integer
        Public Property AgencyBookTransferStatusId() As Integer
            Get
                Return m_AgencyBookTransferStatusId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AgencyBookTransferStatusId, value, "AgencyBookTransferStatusId")
            End Set
        End Property

        <DataField("iscurrentlybound")>
        <DataMember(Name:="IsCurrentlyBound", EmitDefaultValue:=False)>
        Protected m_IsCurrentlyBound As Boolean
        Public Property IsCurrentlyBound() As Boolean
            Get
                Return m_IsCurrentlyBound
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsCurrentlyBound, value, "IsCurrentlyBound")
            End Set
        End Property

        <DataField("is_converted_policy")>
        <DataMember(Name:="IsConvertedPolicy", EmitDefaultValue:=False)>
        Protected m_IsConvertedPolicy As Boolean
        Public Property IsConvertedPolicy() As Boolean
            Get
                Return m_IsConvertedPolicy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsConvertedPolicy, value, "IsConvertedPolicy")
            End Set
        End Property

        <DataField("is_billing_only")>
        <DataMember(Name:="IsBillingOnly", EmitDefaultValue:=False)>
        Protected m_IsBillingOnly As Boolean
        Public Property IsBillingOnly() As Boolean
            Get
                Return m_IsBillingOnly
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsBillingOnly, value, "IsBillingOnly")
            End Set
        End Property

        <DataField("preprocessrenewal_completed")>
        <DataMember(Name:="PreprocessRenewalCompleted", EmitDefaultValue:=False)>
        Protected m_PreprocessRenewalCompleted As Boolean
        Public Property PreprocessRenewalCompleted() As Boolean
            Get
                Return m_PreprocessRenewalCompleted
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PreprocessRenewalCompleted, value, "PreprocessRenewalCompleted")
            End Set
        End Property

        <DataField("hurricaneblackout_id")>
        <DataMember(Name:="HurricaneBlackoutId", EmitDefaultValue:=False)>
        Protected m_HurricaneBlackoutId As Integer
        Public Property HurricaneBlackoutId() As Integer
            Get
                Return m_HurricaneBlackoutId
            End Get
            Set(value As Integer)
                SetFieldValue(m_HurricaneBlackoutId, value, "HurricaneBlackoutId")
            End Set
        End Property

        <DataField("rewrittenfrom_policyimage_num")>
        <DataMember(Name:="RewrittenFromPolicyImageNum", EmitDefaultValue:=False)>
        Protected m_RewrittenFromPolicyImageNum As Integer
        Public Property RewrittenFromPolicyImageNum() As Integer
            Get
                Return m_RewrittenFromPolicyImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_RewrittenFromPolicyImageNum, value, "RewrittenFromPolicyImageNum")
            End Set
        End Property

        <DataField("first_eff_time")>
        <DataMember(Name:="FirstEffectiveTime", EmitDefaultValue:=False)>
        Protected m_FirstEffectiveTime As InsDateTime
        ''' <summary>
        ''' A separate InsDateTime from FirstEffectiveDate. Both are converted independently in the
        ''' serialization callbacks, so one can be empty while the other holds a value.
        ''' </summary>
        Public Property FirstEffectiveTime() As InsDateTime
            Get
                Return m_FirstEffectiveTime
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_FirstEffectiveTime, value, "FirstEffectiveTime")
            End Set
        End Property

        <DataField("salescenter_contact_id")>
        <DataMember(Name:="SalesCenterContactId", EmitDefaultValue:=False)>
        Protected m_SalesCenterContactId As Integer
        Public Property SalesCenterContactId() As Integer
            Get
                Return m_SalesCenterContactId
            End Get
            Set(value As Integer)
                SetFieldValue(m_SalesCenterContactId, value, "SalesCenterContactId")
            End Set
        End Property

        <DataField("policyorigintype_id")>
        <DataMember(Name:="PolicyOriginTypeId", EmitDefaultValue:=False)>
        Protected m_PolicyOriginTypeId As Integer
        Public Property PolicyOriginTypeId() As Integer
            Get
                Return m_PolicyOriginTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyOriginTypeId, value, "PolicyOriginTypeId")
            End Set
        End Property

        <DataField("external_submission_num")>
        <DataMember(Name:="ExternalSubmissionNum", EmitDefaultValue:=False)>
        Protected m_ExternalSubmissionNum As String
        ''' <summary>
        ''' One of the strings defaulted in the constructor and normalized by the serialization
        ''' callbacks, so it is String.Empty rather than Nothing after construction, after
        ''' serialization and after deserialization.
        ''' </summary>
        Public Property ExternalSubmissionNum() As String
            Get
                Return m_ExternalSubmissionNum
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalSubmissionNum, value, "ExternalSubmissionNum")
            End Set
        End Property

        <DataField("collection_notice")>
        <DataMember(Name:="CollectionNotice", EmitDefaultValue:=False)>
        Protected m_CollectionNotice As Integer
        Public Property CollectionNotice() As Integer
            Get
                Return m_CollectionNotice
            End Get
            Set(value As Integer)
                SetFieldValue(m_CollectionNotice, value, "CollectionNotice")
            End Set
        End Property

        <DataField("legacy_policynumber")>
        <DataMember(Name:="LegacyPolicyNumber", EmitDefaultValue:=False)>
        Protected m_LegacyPolicyNumber As String
        ''' <summary>
        ''' Defaulted to String.Empty in the constructor and covered by all three serialization
        ''' callbacks.
        ''' </summary>
        Public Property LegacyPolicyNumber() As String
            Get
                Return m_LegacyPolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(m_LegacyPolicyNumber, value, "LegacyPolicyNumber")
            End Set
        End Property

        <DataField("rollto_companystatelob_id")>
        <DataMember(Name:="RollToCompanyStateLobId", EmitDefaultValue:=False)>
        Protected m_RollToCompanyStateLobId As Integer
        Public Property RollToCompanyStateLobId() As Integer
            Get
                Return m_RollToCompanyStateLobId
            End Get
            Set(value As Integer)
                SetFieldValue(m_RollToCompanyStateLobId, value, "RollToCompanyStateLobId")
            End Set
        End Property

        <DataField("restrictedpolicytype_id")>
        <DataMember(Name:="RestrictedPolicyTypeId", EmitDefaultValue:=False)>
        Protected m_RestrictedPolicyTypeId As Integer
        Public Property RestrictedPolicyTypeId() As Integer
            Get
                Return m_RestrictedPolicyTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_RestrictedPolicyTypeId, value, "RestrictedPolicyTypeId")
            End Set
        End Property

        <DataField("do_not_reinstate")>
        <DataMember(Name:="DoNotReinstate", EmitDefaultValue:=False)>
        Protected m_DoNotReinstate As Boolean
        Public Property DoNotReinstate() As Boolean
            Get
                Return m_DoNotReinstate
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DoNotReinstate, value, "DoNotReinstate")
            End Set
        End Property

        <DataField("invoice_reminder_date")>
        <DataMember(Name:="InvoiceReminderDate", EmitDefaultValue:=False)>
        Protected m_InvoiceReminderDate As InsDateTime
        Public Property InvoiceReminderDate() As InsDateTime
            Get
                Return m_InvoiceReminderDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_InvoiceReminderDate, value, "InvoiceReminderDate")
            End Set
        End Property

        <DataField("invoiceremindernoticestatustype_id")>
        <DataMember(Name:="InvoiceReminderNotice", EmitDefaultValue:=False)>
        Protected m_InvoiceReminderNotice As Byte
        ''' <summary>
        ''' A Byte (0 to 255) whose contract name InvoiceReminderNotice differs from its column name
        ''' invoiceremindernoticestatustype_id. Renaming one does not rename the other.
        ''' </summary>
        Public Property InvoiceReminderNotice() As Byte
            Get
                Return m_InvoiceReminderNotice
            End Get
            Set(value As Byte)
                SetFieldValue(m_InvoiceReminderNotice, value, "InvoiceReminderNotice")
            End Set
        End Property

        <DataField("external_underwriter")>
        <DataMember(Name:="ExternalUnderwriter", EmitDefaultValue:=False)>
        Protected m_ExternalUnderwriter As String
        ''' <summary>
        ''' ExternalUnderwriter, ExternalPolicySource, ExternalAgencyPDS and ExternalBrokerAccount
        ''' are not set in the constructor, so they start as Nothing on a new object. They only
        ''' become String.Empty after a serialization callback has run.
        ''' </summary>
        Public Property ExternalUnderwriter() As String
            Get
                Return m_ExternalUnderwriter
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalUnderwriter, value, "ExternalUnderwriter")
            End Set
        End Property

        <DataField("external_policy_source")>
        <DataMember(Name:="ExternalPolicySource", EmitDefaultValue:=False)>
        Protected m_ExternalPolicySource As String
        Public Property ExternalPolicySource() As String
            Get
                Return m_ExternalPolicySource
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalPolicySource, value, "ExternalPolicySource")
            End Set
        End Property

        <DataField("external_agency_pds")>
        <DataMember(Name:="ExternalAgencyPDS", EmitDefaultValue:=False)>
        Protected m_ExternalAgencyPDS As String
        Public Property ExternalAgencyPDS() As String
            Get
                Return m_ExternalAgencyPDS
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalAgencyPDS, value, "ExternalAgencyPDS")
            End Set
        End Property

        <DataField("external_broker_account")>
        <DataMember(Name:="ExternalBrokerAccount", EmitDefaultValue:=False)>
        Protected m_ExternalBrokerAccount As String
        Public Property ExternalBrokerAccount() As String
            Get
                Return m_ExternalBrokerAccount
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalBrokerAccount, value, "ExternalBrokerAccount")
            End Set
        End Property

        <DataField("saq_originated")>
        <DataMember(Name:="SaqOriginated", EmitDefaultValue:=False)>
        Protected m_SaqOriginated As Boolean
        Public Property SaqOriginated() As Boolean
            Get
                Return m_SaqOriginated
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SaqOriginated, value, "SaqOriginated")
            End Set
        End Property

        <DataField("underwritingtype_id")>
        <DataMember(Name:="UnderwritingType", EmitDefaultValue:=False)>
        Protected m_UnderwritingType As Byte
        ''' <summary>
        ''' Byte-typed like NonRenew and InvoiceReminderNotice. The contract name UnderwritingType
        ''' is used for the column underwritingtype_id.
        ''' </summary>
        Public Property UnderwritingType() As Byte
            Get
                Return m_UnderwritingType
            End Get
            Set(value As Byte)
                SetFieldValue(m_UnderwritingType, value, "UnderwritingType")
            End Set
        End Property

        <DataField("exclude_from_collections")>
        <DataMember(Name:="ExcludeFromCollections", EmitDefaultValue:=False)>
        Protected m_ExcludeFromCollections As Boolean
        Public Property ExcludeFromCollections() As Boolean
            Get
                Return m_ExcludeFromCollections
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExcludeFromCollections, value, "ExcludeFromCollections")
            End Set
        End Property

        <DataField("first_quote_date")>
        <DataMember(Name:="FirstQuoteDate", EmitDefaultValue:=False)>
        Protected m_FirstQuoteDate As InsDateTime
        Public Property FirstQuoteDate() As InsDateTime
            Get
                Return m_FirstQuoteDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_FirstQuoteDate, value, "FirstQuoteDate")
            End Set
        End Property

        <DataField("external_book_roll_indicator")>
        <DataMember(Name:="ExternalBookRollIndicator", EmitDefaultValue:=False)>
        Protected m_ExternalBookRollIndicator As String
        ''' <summary>
        ''' This and the other external_ strings below are not in the serialization callbacks. A
        ''' Nothing value is simply omitted, and an empty or whitespace string is written as is.
        ''' </summary>
        Public Property ExternalBookRollIndicator() As String
            Get
                Return m_ExternalBookRollIndicator
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalBookRollIndicator, value, "ExternalBookRollIndicator")
            End Set
        End Property

        <DataField("external_broker_rep_pds_number")>
        <DataMember(Name:="BrokerRepPDSNumber", EmitDefaultValue:=False)>
        Protected m_BrokerRepPDSNumber As String
        Public Property BrokerRepPDSNumber() As String
            Get
                Return m_BrokerRepPDSNumber
            End Get
            Set(value As String)
                SetFieldValue(m_BrokerRepPDSNumber, value, "BrokerRepPDSNumber")
            End Set
        End Property

        <DataField("external_policy_carrier_version")>
        <DataMember(Name:="PolicyCarrierVersion", EmitDefaultValue:=False)>
        Protected m_PolicyCarrierVersion As String
        Public Property PolicyCarrierVersion() As String
            Get
                Return m_PolicyCarrierVersion
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyCarrierVersion, value, "PolicyCarrierVersion")
            End Set
        End Property

        <DataField("external_book_roll_accommodation")>
        <DataMember(Name:="BookRollAccommodation", EmitDefaultValue:=False)>
        Protected m_BookRollAccommodation As String
        Public Property BookRollAccommodation() As String
            Get
                Return m_BookRollAccommodation
            End Get
            Set(value As String)
                SetFieldValue(m_BookRollAccommodation, value, "BookRollAccommodation")
            End Set
        End Property

        <DataField("external_express_link")>
        <DataMember(Name:="ExpressLink", EmitDefaultValue:=False)>
        Protected m_ExpressLink As Boolean
        Public Property ExpressLink() As Boolean
            Get
                Return m_ExpressLink
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExpressLink, value, "ExpressLink")
            End Set
        End Property

        <DataField("external_submitter_type")>
        <DataMember(Name:="SubmitterType", EmitDefaultValue:=False)>
        Protected m_SubmitterType As String
        Public Property SubmitterType() As String
            Get
                Return m_SubmitterType
            End Get
            Set(value As String)
                SetFieldValue(m_SubmitterType, value, "SubmitterType")
            End Set
        End Property

        <DataField("external_ea")>
        <DataMember(Name:="EAIndicator", EmitDefaultValue:=False)>
        Protected m_EAIndicator As Boolean
        Public Property EAIndicator() As Boolean
            Get
                Return m_EAIndicator
            End Get
            Set(value As Boolean)
                SetFieldValue(m_EAIndicator, value, "EAIndicator")
            End Set
        End Property

        <DataField("fcra_yesno_id")>
        <DataMember(Name:="FCRAYesNoId", EmitDefaultValue:=False)>
        Protected m_FCRAYesNoId As YesNo
        ''' <summary>
        ''' Typed as the YesNo enum, so the serializer writes the enum member. The enum's default
        ''' value is not emitted because EmitDefaultValue is False.
        ''' </summary>
        Public Property FCRAYesNoId() As YesNo
            Get
                Return m_FCRAYesNoId
            End Get
            Set(value As YesNo)
                SetFieldValue(m_FCRAYesNoId, value, "FCRAYesNoId")
            End Set
        End Property

        ''' <summary>
        ''' Represents the legal cancel counting times applied to the policy
        ''' </summary>
        <DataField("legal_cancel_count")>
        <DataMember(Name:="LegalCancelCount", EmitDefaultValue:=False)>
        Private m_LegalCancelCount As Integer
        ''' <summary>
        ''' Private like m_BillingAccountId and m_NonPayCancelCount, so subclasses reach these
        ''' counters only through their properties. Nothing here increments the count; callers set
        ''' it directly.
        ''' </summary>
        Public Property LegalCancelCount() As Integer
            Get
                Return m_LegalCancelCount
            End Get
            Set(value As Integer)
                SetFieldValue(m_LegalCancelCount, value, "LegalCancelCount")
            End Set
        End Property

        ''' <summary>
        ''' Represents the non pay cancellation counting times applied to the policy
        ''' </summary>
        <DataField("nonpay_cancel_count")>
        <DataMember(Name:="NonPayCancelCount", EmitDefaultValue:=False)>
        Private m_NonPayCancelCount As Integer
        Public Property NonPayCancelCount() As Integer
            Get
                Return m_NonPayCancelCount
            End Get
            Set(value As Integer)
                SetFieldValue(m_NonPayCancelCount, value, "NonPayCancelCount")
            End Set
        End Property

        ''' <summary>
        ''' Represents the referred by additional information
        ''' </summary>
        <DataField("referred_by_addl_info")>
        <DataMember(Name:="ReferredByAdditionalInformation", EmitDefaultValue:=False)>
        Protected m_ReferredByAdditionalInformation As String
        ''' <summary>
        ''' The constructor sets this to String.Empty, but the serialization callbacks do not touch
        ''' it. A blank value is serialized as an empty element, and an absent element deserializes
        ''' to Nothing.
        ''' </summary>
        Public Property ReferredByAdditionalInformation() As String
            Get
                Return m_ReferredByAdditionalInformation
            End Get
            Set(value As String)
                SetFieldValue(m_ReferredByAdditionalInformation, value, "ReferredByAdditionalInformation")
            End Set
        End Property

        <DataField("external_producer_state")>
        <DataMember(Name:="ExternalProducerState", EmitDefaultValue:=False)>
        Protected m_ExternalProducerState As String
        Public Property ExternalProducerState() As String
            Get
                Return m_ExternalProducerState
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalProducerState, value, "ExternalProducerState")
            End Set
        End Property

        <DataField("external_producer_type")>
        <DataMember(Name:="ExternalProducerType", EmitDefaultValue:=False)>
        Protected m_ExternalProducerType As String
        Public Property ExternalProducerType() As String
            Get
                Return m_ExternalProducerType
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalProducerType, value, "ExternalProducerType")
            End Set
        End Property


        ''' <summary>
        ''' Represents the payroll deduction account
        ''' </summary>
        ''' <remarks>
        ''' Special block to retrieve PDA data with a policy retrieval.
        ''' </remarks>
        <DataMember(Name:="PayrollDeductionAccountInfo", EmitDefaultValue:=True)>
        Protected m_PayrollDeductionAccountInfo As PayrollDeductionAccount
        ''' <summary>
        ''' The only member in this class with EmitDefaultValue True. When the account is Nothing,
        ''' the serializer still writes the element, as a nil, instead of leaving it out. Like the
        ''' other payroll-deduction members, it has no DataField and is not registered in Children.
        ''' </summary>
        Public Property PayrollDeductionAccountInfo() As PayrollDeductionAccount
            Get
                Return m_PayrollDeductionAccountInfo
            End Get
            Set(value As PayrollDeductionAccount)
                SetFieldValue(m_PayrollDeductionAccountInfo, value, "PayrollDeductionAccountInfo")
            End Set
        End Property

        <DataMember(Name:="PayrollDeductionEmployeeInfo", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionEmployeeInfo As PayrollDeductionEmployee
        ''' <summary>
        ''' Payroll-deduction employee, employer, employer contact and group members are
        ''' contract-only and have no lazy creation, so each may return Nothing.
        ''' </summary>
        Public Property PayrollDeductionEmployeeInfo() As PayrollDeductionEmployee
            Get
                Return m_PayrollDeductionEmployeeInfo
            End Get
            Set(value As PayrollDeductionEmployee)
                SetFieldValue(m_PayrollDeductionEmployeeInfo, value, "PayrollDeductionEmployeeInfo")
            End Set
        End Property

        <DataMember(Name:="PayrollDeductionEmployerInfo", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionEmployerInfo As PayrollDeductionEmployer
        Public Property PayrollDeductionEmployerInfo() As PayrollDeductionEmployer
            Get
                Return m_PayrollDeductionEmployerInfo
            End Get
            Set(value As PayrollDeductionEmployer)
                SetFieldValue(m_PayrollDeductionEmployerInfo, value, "PayrollDeductionEmployerInfo")
            End Set
        End Property

        <DataMember(Name:="PayrollDeductionEmployerContactInfo", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionEmployerContactInfo As PayrollDeductionEmployerContact
        Public Property PayrollDeductionEmployerContactInfo() As PayrollDeductionEmployerContact
            Get
                Return m_PayrollDeductionEmployerContactInfo
            End Get
            Set(value As PayrollDeductionEmployerContact)
                SetFieldValue(m_PayrollDeductionEmployerContactInfo, value, "PayrollDeductionEmployerContactInfo")
            End Set
        End Property

        <DataMember(Name:="PayrollDeductionGroupInfo", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionGroupInfo As PayrollDeductionGroup
        Public Property PayrollDeductionGroupInfo() As PayrollDeductionGroup
            Get
                Return m_PayrollDeductionGroupInfo
            End Get
            Set(value As PayrollDeductionGroup)
                SetFieldValue(m_PayrollDeductionGroupInfo, value, "PayrollDeductionGroupInfo")
            End Set
        End Property


        ''' <summary>
        ''' Lazily created so the getter never returns Nothing. The setter passes False as the
        ''' fourth SetFieldValue argument, as do all the collection and child-object setters below.
        ''' </summary>
        Public Property Histories() As InsCollection(Of History)
            Get
                If m_Histories Is Nothing Then m_Histories = New InsCollection(Of History)
                Return m_Histories
            End Get
            Set(value As InsCollection(Of History))
                SetFieldValue(m_Histories, value, "Histories", False)
            End Set
        End Property

        ''' <summary>
        ''' Lazily created like Histories, but this member is not registered in the Children
        ''' property. Code that walks the policy's related members through Children does not reach
        ''' AccountHistories.
        ''' </summary>
        Public Property AccountHistories() As InsCollection(Of History)
            Get
                If m_AccountHistories Is Nothing Then m_AccountHistories = New InsCollection(Of History)
                Return m_AccountHistories
            End Get
            Set(value As InsCollection(Of History))
                SetFieldValue(m_AccountHistories, value, "AccountHistories", False)
            End Set
        End Property

        <DataMember(Name:="PolicyPrintDistribution", EmitDefaultValue:=False)>
        Protected m_PolicyPrintDistribution As PolicyPrintDistribution
        ''' <summary>
        ''' Unlike the collection members, this getter has no lazy creation and returns Nothing
        ''' until a value is set or deserialized.
        ''' </summary>
        Public Property PolicyPrintDistribution() As PolicyPrintDistribution
            Get
                Return m_PolicyPrintDistribution
            End Get
            Set(value As PolicyPrintDistribution)
                SetFieldValue(m_PolicyPrintDistribution, value, "PolicyPrintDistribution", False)
            End Set
        End Property

        ''' <summary>
        ''' The spelling ExperienceModications is used for the property name, the DataMember name
        ''' and the Children key alike. Changing it in one place would break matching on the wire or
        ''' in the Children registry.
        ''' </summary>
        Public Property ExperienceModications() As InsCollection(Of ExperienceModification)
            Get
                If m_ExperienceMods Is Nothing Then m_ExperienceMods = New InsCollection(Of ExperienceModification)
                Return m_ExperienceMods
            End Get
            Set(value As InsCollection(Of ExperienceModification))
                SetFieldValue(m_ExperienceMods, value, "ExperienceModications", False)
            End Set
        End Property

        Public Property Claim() As InsCollection(Of Claims.Claim)
            Get
                If m_Claims Is Nothing Then m_Claims = New InsCollection(Of Claims.Claim)
                Return m_Claims
            End Get
            Set(value As InsCollection(Of Claims.Claim))
                SetFieldValue(m_Claims, value, "Claim", False)
            End Set
        End Property

        ''' <summary>
        ''' Lazily created but, like AccountHistories, left out of the Children registry.
        ''' </summary>
        Public Property ClaimsList() As InsCollection(Of Claims.List.ClaimListData)
            Get
                If m_ClaimsList Is Nothing Then m_ClaimsList = New InsCollection(Of Claims.List.ClaimListData)
                Return m_ClaimsList
            End Get
            Set(value As InsCollection(Of Claims.List.ClaimListData))
                SetFieldValue(m_ClaimsList, value, "ClaimsList", False)
            End Set
        End Property

        Public Property FutureEvents() As InsCollection(Of FutureEvent)
            Get
                If m_FutureEvents Is Nothing Then m_FutureEvents = New InsCollection(Of FutureEvent)
                Return m_FutureEvents
            End Get
            Set(value As InsCollection(Of FutureEvent))
                SetFieldValue(m_FutureEvents, value, "FutureEvents", False)
            End Set
        End Property

        ''' <summary>
        ''' Account is one of the types listed in the class's KnownType attributes, which tell
        ''' DataContractSerializer the type it may meet while reading this contract.
        ''' </summary>
        <DataMember(Name:="Account", EmitDefaultValue:=False)>
        Protected m_Account As Account
        Public Property Account As Account
            Get
                ' A missing Account is replaced by a new one on first read, so a Policy always
                ' yields an Account object even when none was loaded.
                If m_Account Is Nothing Then
                    m_Account = New Account()
                    ' ResetIsChanged is called on the placeholder before it is returned. Neither
                    ' the lazily created collections nor the IdValue members get this call.
                    m_Account.ResetIsChanged()
                End If

                Return m_Account
            End Get

            Set(value As Account)
                SetFieldValue(m_Account, value, "Account", False)
            End Set
        End Property

        <DataMember(Name:="Client", EmitDefaultValue:=False)>
        Protected m_Client As Client
        ''' <summary>
        ''' Same pattern as Account: the first read of a missing Client creates one and calls
        ''' ResetIsChanged on it before storing and returning it.
        ''' </summary>
        Public Property Client As Client
            Get
                If m_Client Is Nothing Then
                    m_Client = New Client()
                    m_Client.ResetIsChanged()
                End If

                Return m_Client
            End Get

            Set(value As Client)
                SetFieldValue(m_Client, value, "Client", False)
            End Set
        End Property

        <DataMember(Name:="AccountBillingData", EmitDefaultValue:=False)>
        Protected m_AccountBillingData As Data
        ''' <summary>
        ''' AccountBillingData and BillingData share the type Data. They are stored in separate
        ''' fields and registered under separate keys in Children.
        ''' </summary>
        Public Property AccountBillingData() As Data
            Get
                Return m_AccountBillingData
            End Get
            Set(value As Data)
                SetFieldValue(m_AccountBillingData, value, "AccountBillingData", False)
            End Set
        End Property

        <DataMember(Name:="BillingAccountInfo", EmitDefaultValue:=False)>
        Protected m_BillingAccountInfo As BillingAccountInfo
        Public Property BillingAccountInfo() As BillingAccountInfo
            Get
                Return m_BillingAccountInfo
            End Get
            Set(value As BillingAccountInfo)
                SetFieldValue(m_BillingAccountInfo, value, "BillingAccountInfo", False)
            End Set
        End Property

        <DataMember(Name:="BillingData", EmitDefaultValue:=False)>
        Protected m_BillingData As Data
        Public Property BillingData() As Data
            Get
                Return m_BillingData
            End Get
            Set(value As Data)
                SetFieldValue(m_BillingData, value, "BillingData", False)
            End Set
        End Property

        ''' <summary>
        ''' No lazy creation here, so this collection may be Nothing. It is also not registered in
        ''' Children, unlike PrintProcessBillingInformation and PrintProcessReceiptInformation.
        ''' </summary>
        Public Property BillingInvoiceData() As InsCollection(Of BillingInvoiceData)
            Get
                Return m_BillingInvoiceData
            End Get
            Set(value As InsCollection(Of BillingInvoiceData))
                SetFieldValue(m_BillingInvoiceData, value, "BillingInvoiceData", False)
            End Set
        End Property

        ''' <summary>
        ''' No lazy creation, so callers must check for Nothing before enumerating. The setter and
        ''' the Children entry use the name PrintProcessBillingInformation, while the backing field
        ''' is m_PrintProcessBillingInfo.
        ''' </summary>
        Public Property PrintProcessBillingInformation() As InsCollection(Of PrintProcessBillingInformation)
            Get
                Return m_PrintProcessBillingInfo
            End Get
            Set(value As InsCollection(Of PrintProcessBillingInformation))
                SetFieldValue(m_PrintProcessBillingInfo, value, "PrintProcessBillingInformation", False)
            End Set
        End Property

        Public Property PrintProcessReceiptInformation() As InsCollection(Of PrintProcessReceiptInformation)
            Get
                Return m_PrintProcessReceiptInformation
            End Get
            Set(value As InsCollection(Of PrintProcessReceiptInformation))
                SetFieldValue(m_PrintProcessReceiptInformation, value, "PrintProcessReceiptInformation", False)
            End Set
        End Property

        Public Property PrintProcess() As InsCollection(Of PrintProcess)
            Get
                Return m_PrintProcess
            End Get
            Set(value As InsCollection(Of PrintProcess))
                SetFieldValue(m_PrintProcess, value, "PrintProcess", False)
            End Set
        End Property

        <DataMember(Name:="EFT", EmitDefaultValue:=False)>
        Protected m_EFT As EFT.Eft
        ''' <summary>
        ''' The type is written as EFT.Eft, while the property itself is also named EFT. Inside the
        ''' class the type name must stay qualified as written.
        ''' </summary>
        Public Property EFT() As EFT.Eft
            Get
                Return m_EFT
            End Get
            Set(value As EFT.Eft)
                SetFieldValue(m_EFT, value, "EFT", False)
            End Set
        End Property

        <DataMember(Name:="BillingDecInfo", EmitDefaultValue:=False)>
        Protected m_BillingDecInfo As BillingDecInfo
        Public Property BillingDecInfo As BillingDecInfo
            Get
                Return m_BillingDecInfo
            End Get
            Set(value As BillingDecInfo)
                SetFieldValue(m_BillingDecInfo, value, "BillingDecInfo", False)
            End Set
        End Property

        <DataMember(Name:="CreditCardData", EmitDefaultValue:=False)>
        Protected m_CreditCardData As Billing.CreditCard
        ''' <summary>
        ''' Holds card data as Billing.CreditCard without lazy creation. This is the last of the
        ''' sixteen members registered in Children.
        ''' </summary>
        Public Property CreditCardData As Billing.CreditCard
            Get
                Return m_CreditCardData
            End Get
            Set(value As Billing.CreditCard)
                SetFieldValue(m_CreditCardData, value, "CreditCardData", False)
            End Set
        End Property

        ''' <summary>
        ''' Lazily created, but not registered in Children. Its element type is among the KnownType
        ''' attributes.
        ''' </summary>
        Public Property PolicyChecklistItems() As InsCollection(Of PolicyChecklistItem)
            Get
                If m_PolicyChecklistItems Is Nothing Then m_PolicyChecklistItems = New InsCollection(Of PolicyChecklistItem)
                Return m_PolicyChecklistItems
            End Get
            Set(value As InsCollection(Of PolicyChecklistItem))
                SetFieldValue(m_PolicyChecklistItems, value, "PolicyChecklistItems", False)
            End Set
        End Property

        ''' <summary>
        ''' NonSerialized keeps BinaryFormatter from writing this cache, and it has no DataMember.
        ''' After deserialization it is Nothing, and the Children getter rebuilds it on first use.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of Policy)
        ''' <summary>
        ''' The collection backing fields carry DataMember here, away from their properties. The
        ''' contract names match the property names, except that m_Claims is serialized as Claim and
        ''' m_ExperienceMods as ExperienceModications.
        ''' </summary>
        <DataMember(Name:="AccountHistories", EmitDefaultValue:=False)>
        Protected m_AccountHistories As InsCollection(Of History)
        <DataMember(Name:="BillingInvoiceData", EmitDefaultValue:=False)>
        Protected m_BillingInvoiceData As InsCollection(Of BillingInvoiceData)
        <DataMember(Name:="Claim", EmitDefaultValue:=False)>
        Protected m_Claims As InsCollection(Of Claims.Claim)
        <DataMember(Name:="ClaimsList", EmitDefaultValue:=False)>
        Protected m_ClaimsList As InsCollection(Of Claims.List.ClaimListData)
        <DataMember(Name:="ExperienceModications", EmitDefaultValue:=False)>
        Protected m_ExperienceMods As InsCollection(Of ExperienceModification)
        <DataMember(Name:="FutureEvents", EmitDefaultValue:=False)>
        Protected m_FutureEvents As InsCollection(Of FutureEvent)
        <DataMember(Name:="Histories", EmitDefaultValue:=False)>
        Protected m_Histories As InsCollection(Of History)
        <DataMember(Name:="PolicyChecklistItems", EmitDefaultValue:=False)>
        Protected m_PolicyChecklistItems As InsCollection(Of PolicyChecklistItem)
        <DataMember(Name:="PrintProcess", EmitDefaultValue:=False)>
        Protected m_PrintProcess As InsCollection(Of PrintProcess)
        <DataMember(Name:="PrintProcessBillingInformation", EmitDefaultValue:=False)>
        Protected m_PrintProcessBillingInfo As InsCollection(Of PrintProcessBillingInformation)
        <DataMember(Name:="PrintProcessReceiptInformation", EmitDefaultValue:=False)>
        Protected m_PrintProcessReceiptInformation As InsCollection(Of PrintProcessReceiptInformation)
        ''' <summary>
        ''' Builds the registry of related members once per instance and caches it in m_Children. It
        ''' starts from MyBase.Children, so members registered by the base class come first and
        ''' Policy adds its own sixteen on top.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                ' The check-then-build has no locking, so two threads reading Children for the
                ' first time at once can each build a registry. The second assignment replaces the
                ' first.
                If m_Children Is Nothing Then
                    ' Passing MyBase.Children hands the base registry into the new one. Anything
                    ' the base class registers is then reachable through the same object that
                    ' Policy's entries are added to.
                    m_Children = New Children(Of Policy)(MyBase.Children)

                    ' Each entry is a key plus a getter and setter lambda that take the policy as
                    ' a parameter rather than capturing this instance. The getter goes through the
                    ' property, so for Histories it triggers lazy creation.
                    m_Children.Add(Of InsCollection(Of History))("Histories",
                        Function(x) x.Histories,
                        Sub(x, y) x.Histories = y)

                    m_Children.Add(Of PolicyPrintDistribution)("PolicyPrintDistribution",
                        Function(x) x.PolicyPrintDistribution,
                        Sub(x, y) x.PolicyPrintDistribution = y)

                    m_Children.Add(Of InsCollection(Of ExperienceModification))("ExperienceModications",
                        Function(x) x.ExperienceModications,
                        Sub(x, y) x.ExperienceModications = y)

                    m_Children.Add(Of InsCollection(Of Claims.Claim))("Claim",
                        Function(x) x.Claim,
                        Sub(x, y) x.Claim = y)

                    m_Children.Add(Of InsCollection(Of FutureEvent))("FutureEvents",
                        Function(x) x.FutureEvents,
                        Sub(x, y) x.FutureEvents = y)

                    ' Because the getter calls the Account property, reading this entry through
                    ' the registry creates and stores a placeholder Account when none is present.
                    m_Children.Add(Of Account)("Account",
                        Function(x) x.Account,
                        Sub(x, y) x.Account = y)

                    ' Same as Account: reading Client through this entry can create a placeholder
                    ' Client on the policy.
                    m_Children.Add(Of Client)("Client",
                        Function(x) x.Client,
                        Sub(x, y) x.Client = y)

                    m_Children.Add(Of Data)("AccountBillingData",
                        Function(x) x.AccountBillingData,
                        Sub(x, y) x.AccountBillingData = y)

                    m_Children.Add(Of BillingAccountInfo)("BillingAccountInfo",
                        Function(x) x.BillingAccountInfo,
                        Sub(x, y) x.BillingAccountInfo = y)

                    m_Children.Add(Of Data)("BillingData",
                        Function(x) x.BillingData,
                        Sub(x, y) x.BillingData = y)

                    m_Children.Add(Of InsCollection(Of PrintProcessBillingInformation))("PrintProcessBillingInformation",
                        Function(x) x.PrintProcessBillingInformation,
                        Sub(x, y) x.PrintProcessBillingInformation = y)

                    m_Children.Add(Of InsCollection(Of PrintProcessReceiptInformation))("PrintProcessReceiptInformation",
                        Function(x) x.PrintProcessReceiptInformation,
                        Sub(x, y) x.PrintProcessReceiptInformation = y)


                    ' The getter returns the raw field, so this entry can yield Nothing, unlike
                    ' the Histories, ExperienceModications, Claim and FutureEvents entries.
                    m_Children.Add(Of InsCollection(Of PrintProcess))("PrintProcess",
                        Function(x) x.PrintProcess,
                        Sub(x, y) x.PrintProcess = y)

                    m_Children.Add(Of EFT.Eft)("EFT",
                        Function(x) x.EFT,
                        Sub(x, y) x.EFT = y)

                    m_Children.Add(Of BillingDecInfo)("BillingDecInfo",
                        Function(x) x.BillingDecInfo,
                        Sub(x, y) x.BillingDecInfo = y)

                    ' This is the final registration. Payroll-deduction members, AccountHistories,
                    ' ClaimsList, BillingInvoiceData and PolicyChecklistItems are not added, so
                    ' they are invisible to anything that works through Children.
                    m_Children.Add(Of Billing.CreditCard)("CreditCardData",
                        Function(x) x.CreditCardData,
                        Sub(x, y) x.CreditCardData = y)

                End If

                ' Later calls return the cached registry without rebuilding it. Entries added
                ' before the first read are fixed for the life of the instance.
                Return m_Children
            End Get
        End Property

#Region " Serialization Events "

        ''' <summary>
        ''' Runs on the live object just before it is written, so it changes this policy's own
        ''' fields. OnSerializedMethod has to run afterward to put the strings and dates back.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Convert blank string fields to null so that they will not be serialized.
            ' The serialization process does not respect the EmitDefaultValue flag for string fields when
            ' String.Empty is specified.
            If (String.IsNullOrWhiteSpace(m_CurrentPolicyimageNum)) Then m_CurrentPolicyimageNum = Nothing
            ' Nine string fields are covered, from m_CurrentPolicyimageNum to
            ' m_ExternalBrokerAccount. Whitespace counts as blank: a value of "   " becomes
            ' Nothing and so is not emitted.
            If (String.IsNullOrWhiteSpace(m_RewrittenFromPolicy)) Then m_RewrittenFromPolicy = Nothing
            If (String.IsNullOrWhiteSpace(m_CurrentPolicy)) Then m_CurrentPolicy = Nothing
            If (String.IsNullOrWhiteSpace(m_ExternalSubmissionNum)) Then m_ExternalSubmissionNum = Nothing
            If (String.IsNullOrWhiteSpace(m_LegacyPolicyNumber)) Then m_LegacyPolicyNumber = Nothing
            If (String.IsNullOrWhiteSpace(m_ExternalUnderwriter)) Then m_ExternalUnderwriter = Nothing
            If (String.IsNullOrWhiteSpace(m_ExternalPolicySource)) Then m_ExternalPolicySource = Nothing
            If (String.IsNullOrWhiteSpace(m_ExternalAgencyPDS)) Then m_ExternalAgencyPDS = Nothing
            If (String.IsNullOrWhiteSpace(m_ExternalBrokerAccount)) Then m_ExternalBrokerAccount = Nothing

            'Convert empty dates to null so that they will not be serialized
            If m_NonRenewDate.IsEmpty Then m_NonRenewDate.SetToNothing
            ' All seventeen InsDateTime fields are covered by this and the neighbouring lines. A
            ' date reporting IsEmpty is switched to its Nothing state via SetToNothing before it
            ' is written.
            If m_AutoManualCancelDate.IsEmpty Then m_AutoManualCancelDate.SetToNothing
            If m_CarryDate.IsEmpty Then m_CarryDate.SetToNothing
            If m_BinderDate.IsEmpty Then m_BinderDate.SetToNothing
            If m_ReminderDate.IsEmpty Then m_ReminderDate.SetToNothing
            If m_NonRenewNoticeDate.IsEmpty Then m_NonRenewNoticeDate.SetToNothing
            If m_FirstEffectiveDate.IsEmpty Then m_FirstEffectiveDate.SetToNothing
            If m_LegalCancelDate.IsEmpty Then m_LegalCancelDate.SetToNothing
            If m_CancelledOnDate.IsEmpty Then m_CancelledOnDate.SetToNothing
            If m_OdenCancelDate.IsEmpty Then m_OdenCancelDate.SetToNothing
            If m_CancelDate.IsEmpty Then m_CancelDate.SetToNothing
            If m_AutoManualCancelNoticeDate.IsEmpty Then m_AutoManualCancelNoticeDate.SetToNothing
            If m_FirstWrittenDate.IsEmpty Then m_FirstWrittenDate.SetToNothing
            If m_RenewalExpirationDate.IsEmpty Then m_RenewalExpirationDate.SetToNothing
            If m_FirstEffectiveTime.IsEmpty Then m_FirstEffectiveTime.SetToNothing
            If m_InvoiceReminderDate.IsEmpty Then m_InvoiceReminderDate.SetToNothing
            ' This is the last of the seventeen dates. A date field added to the class has to be
            ' added here and to both later callbacks to get the same treatment.
            If m_FirstQuoteDate.IsEmpty Then m_FirstQuoteDate.SetToNothing
        End Sub

        ''' <summary>
        ''' Runs after writing and undoes OnSerializingMethod for the same nine strings and
        ''' seventeen dates. The object is left with String.Empty and empty dates instead of
        ''' Nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Restore null fields back to String.Empty.
            If (m_CurrentPolicyimageNum Is Nothing) Then m_CurrentPolicyimageNum = String.Empty
            ' The restore does not bring back whitespace: a field that held "  " before
            ' serialization now holds String.Empty, because OnSerializing replaced it with
            ' Nothing.
            If (m_RewrittenFromPolicy Is Nothing) Then m_RewrittenFromPolicy = String.Empty
            If (m_CurrentPolicy Is Nothing) Then m_CurrentPolicy = String.Empty
            If (m_ExternalSubmissionNum Is Nothing) Then m_ExternalSubmissionNum = String.Empty
            If (m_LegacyPolicyNumber Is Nothing) Then m_LegacyPolicyNumber = String.Empty
            If (m_ExternalUnderwriter Is Nothing) Then m_ExternalUnderwriter = String.Empty
            If (m_ExternalPolicySource Is Nothing) Then m_ExternalPolicySource = String.Empty
            If (m_ExternalAgencyPDS Is Nothing) Then m_ExternalAgencyPDS = String.Empty
            If (m_ExternalBrokerAccount Is Nothing) Then m_ExternalBrokerAccount = String.Empty

            'Restore null dates back to empty
            If m_NonRenewDate.IsNothing Then m_NonRenewDate.SetToEmpty
            ' Each date the serializing callback set to Nothing is turned back with SetToEmpty,
            ' leaving it empty as before writing.
            If m_AutoManualCancelDate.IsNothing Then m_AutoManualCancelDate.SetToEmpty
            If m_CarryDate.IsNothing Then m_CarryDate.SetToEmpty
            If m_BinderDate.IsNothing Then m_BinderDate.SetToEmpty
            If m_ReminderDate.IsNothing Then m_ReminderDate.SetToEmpty
            If m_NonRenewNoticeDate.IsNothing Then m_NonRenewNoticeDate.SetToEmpty
            If m_FirstEffectiveDate.IsNothing Then m_FirstEffectiveDate.SetToEmpty
            If m_LegalCancelDate.IsNothing Then m_LegalCancelDate.SetToEmpty
            If m_CancelledOnDate.IsNothing Then m_CancelledOnDate.SetToEmpty
            If m_OdenCancelDate.IsNothing Then m_OdenCancelDate.SetToEmpty
            If m_CancelDate.IsNothing Then m_CancelDate.SetToEmpty
            If m_AutoManualCancelNoticeDate.IsNothing Then m_AutoManualCancelNoticeDate.SetToEmpty
            If m_FirstWrittenDate.IsNothing Then m_FirstWrittenDate.SetToEmpty
            If m_RenewalExpirationDate.IsNothing Then m_RenewalExpirationDate.SetToEmpty
            If m_FirstEffectiveTime.IsNothing Then m_FirstEffectiveTime.SetToEmpty
            If m_InvoiceReminderDate.IsNothing Then m_InvoiceReminderDate.SetToEmpty
            ' The field list here must stay the same as in OnSerializingMethod. A field converted
            ' there but not here would stay Nothing on the sending object after serialization.
            If m_FirstQuoteDate.IsNothing Then m_FirstQuoteDate.SetToEmpty
        End Sub

        ''' <summary>
        ''' The constructor does not run when a serializer rebuilds the object, so absent elements
        ''' leave these fields as Nothing. This callback covers the same nine strings and seventeen
        ''' dates as the pair above.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Convert all fields that are null back to String.Empty in order to protect against code that
            ' doesn't expect string values to be null.
            If (m_CurrentPolicyimageNum Is Nothing) Then m_CurrentPolicyimageNum = String.Empty
            ' For example, a message with no CurrentPolicy element leaves m_CurrentPolicy as
            ' Nothing after reading, and this callback changes it to String.Empty before any
            ' caller sees it.
            If (m_RewrittenFromPolicy Is Nothing) Then m_RewrittenFromPolicy = String.Empty
            If (m_CurrentPolicy Is Nothing) Then m_CurrentPolicy = String.Empty
            If (m_ExternalSubmissionNum Is Nothing) Then m_ExternalSubmissionNum = String.Empty
            If (m_LegacyPolicyNumber Is Nothing) Then m_LegacyPolicyNumber = String.Empty
            If (m_ExternalUnderwriter Is Nothing) Then m_ExternalUnderwriter = String.Empty
            If (m_ExternalPolicySource Is Nothing) Then m_ExternalPolicySource = String.Empty
            If (m_ExternalAgencyPDS Is Nothing) Then m_ExternalAgencyPDS = String.Empty
            If (m_ExternalBrokerAccount Is Nothing) Then m_ExternalBrokerAccount = String.Empty

            'Convert null dates back to empty
            If m_NonRenewDate.IsNothing Then m_NonRenewDate.SetToEmpty
            ' The same SetToEmpty restoration as OnSerializedMethod, applied to the received
            ' object. A date omitted by the sender arrives empty rather than Nothing.
            If m_AutoManualCancelDate.IsNothing Then m_AutoManualCancelDate.SetToEmpty
            If m_CarryDate.IsNothing Then m_CarryDate.SetToEmpty
            If m_BinderDate.IsNothing Then m_BinderDate.SetToEmpty
            If m_ReminderDate.IsNothing Then m_ReminderDate.SetToEmpty
            If m_NonRenewNoticeDate.IsNothing Then m_NonRenewNoticeDate.SetToEmpty
            If m_FirstEffectiveDate.IsNothing Then m_FirstEffectiveDate.SetToEmpty
            If m_LegalCancelDate.IsNothing Then m_LegalCancelDate.SetToEmpty
            If m_CancelledOnDate.IsNothing Then m_CancelledOnDate.SetToEmpty
            If m_OdenCancelDate.IsNothing Then m_OdenCancelDate.SetToEmpty
            If m_CancelDate.IsNothing Then m_CancelDate.SetToEmpty
            If m_AutoManualCancelNoticeDate.IsNothing Then m_AutoManualCancelNoticeDate.SetToEmpty
            If m_FirstWrittenDate.IsNothing Then m_FirstWrittenDate.SetToEmpty
            If m_RenewalExpirationDate.IsNothing Then m_RenewalExpirationDate.SetToEmpty
            If m_FirstEffectiveTime.IsNothing Then m_FirstEffectiveTime.SetToEmpty
            If m_InvoiceReminderDate.IsNothing Then m_InvoiceReminderDate.SetToEmpty
            ' FirstQuoteDate is the last field covered. Strings outside the nine listed, such as
            ' ReferredByAdditionalInformation or SubmitterType, stay Nothing here when their
            ' elements were absent.
            If m_FirstQuoteDate.IsNothing Then m_FirstQuoteDate.SetToEmpty
        End Sub

#End Region

    End Class
End Namespace
