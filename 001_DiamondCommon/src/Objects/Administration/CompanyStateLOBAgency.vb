' Holds one row of the CompanyStateLOBAgency table as a serializable data contract. The DataTable
' attribute names Connection_Company and this table, DataField attributes tie each protected field
' to its column, and DataMember attributes give each field its wire name. The row carries agency,
' company, LOB and state ids, along with lead-day counts, dates, flags and user or queue ids.
' Every property returns its field directly and writes through the inherited SetFieldValue,
' passing the property name and True. All fields are value types, so the class has no constructor
' and no serialization hooks.
Imports System.Runtime.Serialization
Imports System.Runtime.CompilerServices

Imports Diamond.Common.Attributes

Namespace Objects.Administration

''' <summary>
''' The DataTable attribute leaves its third argument empty and then lists agency_id, company_id,
''' lob_id and state_id. These are the four id columns this class maps, and it has no single id
''' field of its own.
''' </summary>
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("Connection_Company", "CompanyStateLOBAgency", "", "agency_id", "company_id", "lob_id", "state_id")> _
Public Class CompanyStateLOBAgency
    Inherits InsTableObject

    ''' <summary>
    ''' With EmitDefaultValue False, an AgencyId of 0 is left out of the serialized contract. A
    ''' reader that finds no AgencyId element gets 0 back, so to the receiver 0 and absent look the
    ''' same.
    ''' </summary>
    <DataField("agency_id")>
    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
    Protected m_AgencyId As Integer
    ''' <summary>
    ''' The getter returns the protected field as is. The setter never assigns the field itself but
    ''' hands it to SetFieldValue, so whatever the base class does on a write also happens for code
    ''' that sets the property. Code that writes an m_ field directly skips that call.
    ''' </summary>
    Public Property AgencyId As Integer
        Get
            Return m_AgencyId
        End Get
        Set(value As Integer)
            ' The string "AgencyId" reaches SetFieldValue as text and matches the property name.
            ' Renaming the property means renaming this literal too.
            SetFieldValue(Of Integer)(m_AgencyId, value, "AgencyId", True)
        End Set
    End Property
    <DataField("company_id")>
    <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
    Protected m_CompanyId As Integer
    Public Property CompanyId As Integer
        Get
            Return m_CompanyId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_CompanyId, value, "CompanyId", True)
        End Set
    End Property
    ''' <summary>
    ''' The lead-day counts here and at ManualRenewalLeadDays, RenewalLeadDays and
    ''' RenewalOfferLeadDays are plain Integers with no range check. A negative value is stored as
    ''' given, and 0 is dropped from the serialized output.
    ''' </summary>
    <DataField("preprocess_renewalleaddays")>
    <DataMember(Name:="PreProcessRenewalLeadDays", EmitDefaultValue:=False)> _
    Protected m_PreProcessRenewalLeadDays As Integer
    Public Property PreProcessRenewalLeadDays As Integer
        Get
            Return m_PreProcessRenewalLeadDays
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_PreProcessRenewalLeadDays, value, "PreProcessRenewalLeadDays", True)
        End Set
    End Property
    ''' <summary>
    ''' A Date field cannot be Nothing, so an unset date holds the default Date value
    ''' (Date.MinValue). EmitDefaultValue False omits that value, so a receiver sees the same result
    ''' whether the date was never set or was reset to the default.
    ''' </summary>
    <DataField("close_date")>
    <DataMember(Name:="CloseDate", EmitDefaultValue:=False)> _
    Protected m_CloseDate As Date
    Public Property CloseDate As Date
        Get
            Return m_CloseDate
        End Get
        Set(value As Date)
            SetFieldValue(Of Date)(m_CloseDate, value, "CloseDate", True)
        End Set
    End Property
    <DataField("rehab_date")>
    <DataMember(Name:="RehabDate", EmitDefaultValue:=False)> _
    Protected m_RehabDate As Date
    Public Property RehabDate As Date
        Get
            Return m_RehabDate
        End Get
        Set(value As Date)
            SetFieldValue(Of Date)(m_RehabDate, value, "RehabDate", True)
        End Set
    End Property
    ''' <summary>
    ''' This flag and AllowPayrollDeductionPayplansOnly are stored independently. Nothing in this
    ''' class keeps them consistent, so both can be True at once.
    ''' </summary>
    <DataField("disablepayrolldeductionpayplans")>
    <DataMember(Name:="DisablePayrollDeductionPayplans", EmitDefaultValue:=False)> _
    Protected m_DisablePayrollDeductionPayplans As Boolean
    Public Property DisablePayrollDeductionPayplans As Boolean
        Get
            Return m_DisablePayrollDeductionPayplans
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_DisablePayrollDeductionPayplans, value, "DisablePayrollDeductionPayplans", True)
        End Set
    End Property
    <DataField("download")>
    <DataMember(Name:="Download", EmitDefaultValue:=False)> _
    Protected m_Download As Boolean
    Public Property Download As Boolean
        Get
            Return m_Download
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_Download, value, "Download", True)
        End Set
    End Property
    ''' <summary>
    ''' NonRenewReasonId, NonRenew and NonRenewDate are separate fields. Setting NonRenew to True
    ''' fills in no date or reason, and clearing it leaves them untouched.
    ''' </summary>
    <DataField("nonrenewreason_id")>
    <DataMember(Name:="NonRenewReasonId", EmitDefaultValue:=False)> _
    Protected m_NonRenewReasonId As Integer
    Public Property NonRenewReasonId As Integer
        Get
            Return m_NonRenewReasonId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_NonRenewReasonId, value, "NonRenewReasonId", True)
        End Set
    End Property
    ''' <summary>
    ''' LOBId maps to the lob_id column listed in the DataTable attribute. Its wire name is LOBId
    ''' with that exact capitalization.
    ''' </summary>
    <DataField("lob_id")>
    <DataMember(Name:="LOBId", EmitDefaultValue:=False)> _
    Protected m_LOBId As Integer
    Public Property LOBId As Integer
        Get
            Return m_LOBId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_LOBId, value, "LOBId", True)
        End Set
    End Property
    <DataField("manualrenewalleaddays")>
    <DataMember(Name:="ManualRenewalLeadDays", EmitDefaultValue:=False)> _
    Protected m_ManualRenewalLeadDays As Integer
    Public Property ManualRenewalLeadDays As Integer
        Get
            Return m_ManualRenewalLeadDays
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_ManualRenewalLeadDays, value, "ManualRenewalLeadDays", True)
        End Set
    End Property
    <DataField("allowpayrolldeductionpayplansonly")>
    <DataMember(Name:="AllowPayrollDeductionPayplansOnly", EmitDefaultValue:=False)> _
    Protected m_AllowPayrollDeductionPayplansOnly As Boolean
    Public Property AllowPayrollDeductionPayplansOnly As Boolean
        Get
            Return m_AllowPayrollDeductionPayplansOnly
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_AllowPayrollDeductionPayplansOnly, value, "AllowPayrollDeductionPayplansOnly", True)
        End Set
    End Property
    <DataField("nonrenew")>
    <DataMember(Name:="NonRenew", EmitDefaultValue:=False)> _
    Protected m_NonRenew As Boolean
    Public Property NonRenew As Boolean
        Get
            Return m_NonRenew
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_NonRenew, value, "NonRenew", True)
        End Set
    End Property
    ''' <summary>
    ''' AppointedDate, EstablishDate, NonRenewDate and SuspendDate follow the same Date rules as
    ''' CloseDate. No ordering between them is checked, so a suspend date earlier than an appointed
    ''' date is accepted.
    ''' </summary>
    <DataField("appointed_date")>
    <DataMember(Name:="AppointedDate", EmitDefaultValue:=False)> _
    Protected m_AppointedDate As Date
    Public Property AppointedDate As Date
        Get
            Return m_AppointedDate
        End Get
        Set(value As Date)
            SetFieldValue(Of Date)(m_AppointedDate, value, "AppointedDate", True)
        End Set
    End Property
    <DataField("establish_date")>
    <DataMember(Name:="EstablishDate", EmitDefaultValue:=False)> _
    Protected m_EstablishDate As Date
    Public Property EstablishDate As Date
        Get
            Return m_EstablishDate
        End Get
        Set(value As Date)
            SetFieldValue(Of Date)(m_EstablishDate, value, "EstablishDate", True)
        End Set
    End Property
    <DataField("nonrenew_date")>
    <DataMember(Name:="NonRenewDate", EmitDefaultValue:=False)> _
    Protected m_NonRenewDate As Date
    Public Property NonRenewDate As Date
        Get
            Return m_NonRenewDate
        End Get
        Set(value As Date)
            SetFieldValue(Of Date)(m_NonRenewDate, value, "NonRenewDate", True)
        End Set
    End Property
    <DataField("suspend_date")>
    <DataMember(Name:="SuspendDate", EmitDefaultValue:=False)> _
    Protected m_SuspendDate As Date
    Public Property SuspendDate As Date
        Get
            Return m_SuspendDate
        End Get
        Set(value As Date)
            SetFieldValue(Of Date)(m_SuspendDate, value, "SuspendDate", True)
        End Set
    End Property
    <DataField("renewalleaddays")>
    <DataMember(Name:="RenewalLeadDays", EmitDefaultValue:=False)> _
    Protected m_RenewalLeadDays As Integer
    Public Property RenewalLeadDays As Integer
        Get
            Return m_RenewalLeadDays
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_RenewalLeadDays, value, "RenewalLeadDays", True)
        End Set
    End Property
    <DataField("renewalofferleaddays")>
    <DataMember(Name:="RenewalOfferLeadDays", EmitDefaultValue:=False)> _
    Protected m_RenewalOfferLeadDays As Integer
    Public Property RenewalOfferLeadDays As Integer
        Get
            Return m_RenewalOfferLeadDays
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_RenewalOfferLeadDays, value, "RenewalOfferLeadDays", True)
        End Set
    End Property
    ''' <summary>
    ''' StateId is the last of the four id columns in the DataTable attribute, with AgencyId,
    ''' CompanyId and LOBId.
    ''' </summary>
    <DataField("state_id")>
    <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
    Protected m_StateId As Integer
    Public Property StateId As Integer
        Get
            Return m_StateId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_StateId, value, "StateId", True)
        End Set
    End Property
    <DataField("underwriter_user_id")>
    <DataMember(Name:="UnderwriterUserId", EmitDefaultValue:=False)> _
    Protected m_UnderwriterUserId As Integer
    Public Property UnderwriterUserId As Integer
        Get
            Return m_UnderwriterUserId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_UnderwriterUserId, value, "UnderwriterUserId", True)
        End Set
    End Property
    ''' <summary>
    ''' The column is asr_users_id while the property and wire name are AsrUserId. Match database
    ''' columns by the DataField string, not by the property name.
    ''' </summary>
    <DataField("asr_users_id")>
    <DataMember(Name:="AsrUserId", EmitDefaultValue:=False)> _
    Protected m_AsrUserId As Integer
    Public Property AsrUserId As Integer
        Get
            Return m_AsrUserId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_AsrUserId, value, "AsrUserId", True)
        End Set
    End Property
    ''' <summary>
    ''' DoNotAutomaticallyRenew and DoNotIssueAutomaticRenewals map to separate columns, and setting
    ''' one does not change the other.
    ''' </summary>
    <DataField("donot_automatically_renew")>
    <DataMember(Name:="DoNotAutomaticallyRenew", EmitDefaultValue:=False)> _
    Protected m_DoNotAutomaticallyRenew As Boolean
    Public Property DoNotAutomaticallyRenew As Boolean
        Get
            Return m_DoNotAutomaticallyRenew
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_DoNotAutomaticallyRenew, value, "DoNotAutomaticallyRenew", True)
        End Set
    End Property
    <DataField("donot_issue_automatic_renewals")>
    <DataMember(Name:="DoNotIssueAutomaticRenewals", EmitDefaultValue:=False)> _
    Protected m_DoNotIssueAutomaticRenewals As Boolean
    Public Property DoNotIssueAutomaticRenewals As Boolean
        Get
            Return m_DoNotIssueAutomaticRenewals
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_DoNotIssueAutomaticRenewals, value, "DoNotIssueAutomaticRenewals", True)
        End Set
    End Property
    ''' <summary>
    ''' Like the user ids above, this queue id uses 0 as its unset value, and serialization omits
    ''' that value.
    ''' </summary>
    <DataField("underwriter_workflowqueue_id")>
    <DataMember(Name:="UnderwriterWorkflowQueueId", EmitDefaultValue:=False)> _
    Protected m_UnderwriterWorkflowQueueId As Integer
    Public Property UnderwriterWorkflowQueueId As Integer
        Get
            Return m_UnderwriterWorkflowQueueId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_UnderwriterWorkflowQueueId, value, "UnderwriterWorkflowQueueId", True)
        End Set
    End Property
End Class

End Namespace
