#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Policy
Imports Diamond.Common.Objects.Claims.Claimant
Imports Diamond.Common.Objects.Accounting
Imports Newtonsoft.Json

#End Region 'Imports

Namespace Objects.Policy.Agency
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DebuggerStepThrough(), _
    DataTable("connection_company", "Agency", "agency_id", "agency_id"), _
    Entity("agencynamelink", "agencyaddresslink", "agencyPhonelink", "agencyEmaillink", True, False, False, False, False), _
    KnownType(GetType(AgencyActivityDetailItem)), KnownType(GetType(AgencyActivitySummaryItem)), KnownType(GetType(AgencyEdocsDownload))>
    Partial Public Class Agency
        Inherits Entity


#Region " Private Vars "
        ''' <summary>
        ''' Each DataMember Name is part of the wire contract and does not depend on the field name.
        ''' Fields can be renamed, but changing a Name or the contract namespace breaks peers built
        ''' against the existing names. Several wire names differ from their columns, such as
        ''' DownloadClaims and is_claims_download. EmitDefaultValue:=False omits False, 0, 0D and
        ''' Nothing from the payload. An omitted member keeps its type default when read back, which
        ''' restores value types exactly. KnownType on the class lets the serializer accept the
        ''' activity items and AgencyEdocsDownload where a base type is declared.
        ''' </summary>
        <DataField("upload"), DataMember(Name:="Upload", EmitDefaultValue:=False)> _
        Protected m_Upload As Boolean
        ''' <summary>
        ''' Only DataMember is applied to this field, with no DataField column, unlike the fields
        ''' around it. The value still travels on the wire as NonrenewDate. The three serialization
        ''' hooks below still switch it between its empty and nothing states, the same as the other
        ''' InsDateTime fields.
        ''' </summary>
        <DataMember(Name:="NonrenewDate", EmitDefaultValue:=False)> _
        Protected m_NonrenewDate As InsDateTime
        ''' <summary>
        ''' InsDateTime fields have no initializer. OnSerializingMethod switches an empty one to its
        ''' nothing state so that it drops out of the payload. The two later hooks switch it back,
        ''' so callers see the empty state both after a write on this side and after a read on the
        ''' other.
        ''' </summary>
        <DataField("establish_date"), DataMember(Name:="EstablishDate", EmitDefaultValue:=False)> _
        Protected m_EstablishDate As InsDateTime
        ''' <summary>
        ''' Integer key, also named as the key column in the class's DataTable attribute. With
        ''' EmitDefaultValue:=False an AgencyId of 0 is not written. A reader that does not find the
        ''' member leaves the field at 0, so 0 survives the round trip without any hook.
        ''' </summary>
        <DataField("agency_id"), DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer
        ''' <summary>
        ''' Holds a count as text, not as a number, and starts as String.Empty. Example: a value of
        ''' "  " is set to Nothing by OnSerializingMethod, left out of the payload, and becomes
        ''' String.Empty again on both the sending and the receiving object.
        ''' </summary>
        <DataField("al3_transaction_count"), DataMember(Name:="Al3TransactionCount", EmitDefaultValue:=False)> _
        Protected m_Al3TransactionCount As String = String.Empty
        ''' <summary>
        ''' Plain Integer with no hook handling. A 0 is omitted on the wire and reads back as 0,
        ''' which is already the type default.
        ''' </summary>
        <DataField("rating_disk"), DataMember(Name:="RatingDisk", EmitDefaultValue:=False)> _
        Protected m_RatingDisk As Integer
        <DataField("suspend_date"), DataMember(Name:="SuspendDate", EmitDefaultValue:=False)> _
        Protected m_SuspendDate As InsDateTime
        ''' <summary>
        ''' A Boolean like this one is written only when True. False is omitted and reads back as
        ''' False, the type default, so none of the serialization hooks need to touch it.
        ''' </summary>
        <DataField("print_agent_copies"), DataMember(Name:="PrintAgentCopies", EmitDefaultValue:=False)> _
        Protected m_PrintAgentCopies As Boolean
        ''' <summary>
        ''' Integer count; there is no range check on it in this class, so negative values are
        ''' stored and written as given.
        ''' </summary>
        <DataField("number_manuals"), DataMember(Name:="NumberManuals", EmitDefaultValue:=False)> _
        Protected m_NumberManuals As Integer
        ''' <summary>
        ''' Treated exactly like Al3TransactionCount: it is initialized to String.Empty and appears
        ''' in all three serialization hooks, so blank text never reaches the payload.
        ''' </summary>
        <DataField("al3_account"), DataMember(Name:="Al3Account", EmitDefaultValue:=False)> _
        Protected m_Al3Account As String = String.Empty
        ''' <summary>
        ''' Another initialized string handled by all three hooks. Whitespace is dropped for the
        ''' write and restored as String.Empty, while non-blank text is kept as is, spaces included.
        ''' </summary>
        <DataField("al3_original_address"), DataMember(Name:="Al3OriginalAddress", EmitDefaultValue:=False)> _
        Protected m_Al3OriginalAddress As String = String.Empty
        <DataField("rehab_date"), DataMember(Name:="RehabDate", EmitDefaultValue:=False)> _
        Protected m_RehabDate As InsDateTime
        <DataField("vin_lookup"), DataMember(Name:="VinLookup", EmitDefaultValue:=False)> _
        Protected m_VinLookup As Boolean
        ''' <summary>
        ''' Download, IsEDocDownload, DownloadCommission and the later DownloadClaims are separate
        ''' Boolean fields. Nothing in this class sets one from another.
        ''' </summary>
        <DataField("download"), DataMember(Name:="Download", EmitDefaultValue:=False)> _
        Protected m_Download As Boolean
        <DataField("is_edoc_download"), DataMember(Name:="IsEDocDownload", EmitDefaultValue:=False)> _
        Protected m_IsEDocDownload As Boolean
        <DataField("download_commission"), DataMember(Name:="DownloadCommission", EmitDefaultValue:=False)> _
        Protected m_DownloadCommission As Boolean
        ''' <summary>
        ''' Decimal with no hook handling. 0D is omitted and reads back as 0D. Any other value, such
        ''' as 12.5D, is written and read back unchanged.
        ''' </summary>
        <DataField("approx_volume"), DataMember(Name:="ApproxVolume", EmitDefaultValue:=False)> _
        Protected m_ApproxVolume As Decimal
        ''' <summary>
        ''' Initialized string, blanked for the write and restored afterwards like the other
        ''' initialized text fields.
        ''' </summary>
        <DataField("al3_contract_num"), DataMember(Name:="Al3ContractNum", EmitDefaultValue:=False)> _
        Protected m_Al3ContractNum As String = String.Empty
        <DataField("agencymanagementsystems_id"), DataMember(Name:="AgencyManagementSystemsId", EmitDefaultValue:=False)> _
        Protected m_AgencyManagementSystemsId As Integer
        <DataField("close_date"), DataMember(Name:="CloseDate", EmitDefaultValue:=False)> _
        Protected m_CloseDate As InsDateTime
        <DataField("status"), DataMember(Name:="Status", EmitDefaultValue:=False)> _
        Protected m_Status As Boolean
        ''' <summary>
        ''' AgencyGroupId and the AgencyGroup object on the next field are kept separately, each
        ''' with its own setter. Assigning one does not update the other in this class.
        ''' </summary>
        <DataField("agencygroup_id"), DataMember(Name:="AgencyGroupId", EmitDefaultValue:=False)> _
        Protected m_AgencyGroupId As Integer
        ''' <summary>
        ''' Carries only DataMember, so the whole AgencyGroup object is serialized with the agency.
        ''' It is not registered in Children, so code that walks Children does not reach it.
        ''' </summary>
        <DataMember(Name:="AgencyGroup", EmitDefaultValue:=False)> _
        Protected m_AgencyGroup As AgencyGroup
        ''' <summary>
        ''' Version text, initialized to String.Empty and covered by all three serialization hooks.
        ''' </summary>
        <DataField("agencymanagementsystemsversion"), DataMember(Name:="AgencyManagementSystemsVersion", EmitDefaultValue:=False)> _
        Protected m_AgencyManagementSystemsVersion As String = String.Empty
        ''' <summary>
        ''' Initialized to String.Empty. A Code made only of spaces loses those spaces on any
        ''' serialization pass: it is sent as absent and comes back as String.Empty.
        ''' </summary>
        <DataField("code"), DataMember(Name:="Code", EmitDefaultValue:=False)> _
        Protected m_Code As String = String.Empty
        ''' <summary>
        ''' Integer. The matching text, SoldToAgencyName, is held in its own field, and this class
        ''' never fills one from the other.
        ''' </summary>
        <DataField("sold_to"), DataMember(Name:="SoldTo", EmitDefaultValue:=False)> _
        Protected m_SoldTo As Integer
        ''' <summary>
        ''' Shares the extra True argument on DataField with commercial_name1 and
        ''' underwriter_users_display_name. It has no initializer and is left out of all three
        ''' serialization hooks, so Nothing stays Nothing through a round trip. String.Empty is not
        ''' the string default, so it is written as an empty value.
        ''' </summary>
        <DataField("sold_to_agency_name", True), DataMember(Name:="SoldToAgencyName", EmitDefaultValue:=False)> _
        Protected m_SoldToAgencyName As String
        ''' <summary>
        ''' Initialized string handled by all three hooks like the other Al3 text fields.
        ''' </summary>
        <DataField("al3_user_id"), DataMember(Name:="Al3UserId", EmitDefaultValue:=False)> _
        Protected m_Al3UserId As String = String.Empty
        ''' <summary>
        ''' InsDateTime handled by the hooks: empty is switched to nothing for the write and back to
        ''' empty afterwards.
        ''' </summary>
        <DataField("appointed_date"), DataMember(Name:="AppointedDate", EmitDefaultValue:=False)> _
        Protected m_AppointedDate As InsDateTime
        <DataField("billmethod_id"), DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> _
        Protected m_BillMethodId As Integer
        <DataField("agencycommissiontype_id"), DataMember(Name:="AgencyCommissionTypeId", EmitDefaultValue:=False)> _
        Protected m_AgencyCommissionTypeId As Integer
        <DataField("agencytype_id"), DataMember(Name:="AgencyTypeId", EmitDefaultValue:=False)> _
        Protected m_AgencyTypeId As Integer
        ''' <summary>
        ''' The wire name AgencyInsideSalesRepresentativeId differs from the column
        ''' agencyinsidesalesrep_id. The property name follows the wire name, not the column.
        ''' </summary>
        <DataField("agencyinsidesalesrep_id"), DataMember(Name:="AgencyInsideSalesRepresentativeId", EmitDefaultValue:=False)> _
        Protected m_AgencyInsideSalesRepresentativeId As Integer
        ''' <summary>
        ''' Boolean, so only True is written. False reads back as False without help from a hook.
        ''' </summary>
        <DataField("primary_agency"), DataMember(Name:="PrimaryAgency", EmitDefaultValue:=False)> _
        Protected m_PrimaryAgency As Boolean
        ''' <summary>
        ''' Integer id with no hook handling; 0 is omitted and reads back as 0.
        ''' </summary>
        <DataField("doistatus_id"), DataMember(Name:="DOIStatusId", EmitDefaultValue:=False)> _
        Protected m_DOIStatusId As Integer
        <DataField("affiliation_id"), DataMember(Name:="AffiliationId", EmitDefaultValue:=False)> _
        Protected m_AffiliationId As Integer
        <DataField("eo_policy_in_file"), DataMember(Name:="EoPolicyInFile", EmitDefaultValue:=False)> _
        Protected m_EoPolicyInFile As Boolean
        ''' <summary>
        ''' The wire and property name EoPolicyExpiryDate differs from the column
        ''' eo_policy_exp_date. It is one of the seven dates the hooks switch between empty and
        ''' nothing.
        ''' </summary>
        <DataField("eo_policy_exp_date"), DataMember(Name:="EoPolicyExpiryDate", EmitDefaultValue:=False)> _
        Protected m_EoPolicyExpiryDate As InsDateTime
        ''' <summary>
        ''' Held as text, not as an amount. It is blanked and restored by the hooks like the other
        ''' initialized strings, and this class does no parsing or range check on it.
        ''' </summary>
        <DataField("eo_claim_limit"), DataMember(Name:="EoClaimLimit", EmitDefaultValue:=False)> _
        Protected m_EoClaimLimit As String = String.Empty
        <DataField("electronic_policy_forms"), DataMember(Name:="ElectronicPolicyForms", EmitDefaultValue:=False)> _
        Protected m_ElectronicPolicyForms As Boolean
        <DataField("electronic_commission_statement"), DataMember(Name:="ElectronicCommissionStatement", EmitDefaultValue:=False)> _
        Protected m_ElectronicCommissionStatement As Boolean
        <DataField("w9_on_file"), DataMember(Name:="W9OnFile", EmitDefaultValue:=False)> _
        Protected m_W9OnFile As Boolean
        ''' <summary>
        ''' Another text count treated like Al3TransactionCount: it starts as String.Empty and is
        ''' covered by all three hooks.
        ''' </summary>
        <DataField("al3_message_count"), DataMember(Name:="Al3MessageCount", EmitDefaultValue:=False)> _
        Protected m_Al3MessageCount As String = String.Empty
        <DataField("conversion"), DataMember(Name:="Conversion", EmitDefaultValue:=False)> _
        Protected m_Conversion As Boolean
        ''' <summary>
        ''' The column name and the wire name are both EFTCommissions, spelled exactly this way with
        ''' capitals, unlike the lower-case columns around it.
        ''' </summary>
        <DataField("EFTCommissions"), DataMember(Name:="EFTCommissions", EmitDefaultValue:=False)> _
        Protected m_EFTCommissions As Boolean
        <DataField("printertype_id"), DataMember(Name:="PrinterTypeId", EmitDefaultValue:=False)> _
        Protected m_PrinterTypeId As Integer
        <DataField("automatic_credit"), DataMember(Name:="AutomaticCredit", EmitDefaultValue:=False)> _
        Protected m_AutomaticCredit As Boolean
        ''' <summary>
        ''' The wire name capitalizes OverRide and RollOn. Peers match on that exact spelling, not
        ''' on the column override_msb_renewalrollon.
        ''' </summary>
        <DataField("override_msb_renewalrollon"), DataMember(Name:="OverRideMSBRenewalRollOn", EmitDefaultValue:=False)> _
        Protected m_OverRideMSBRenewalRollOn As Boolean
        <DataField("disable_automatic_credit_renewal"), DataMember(Name:="DisableAutomaticCreditRenewal", EmitDefaultValue:=False)> _
        Protected m_DisableAutomaticCreditRenewal As Boolean
        ''' <summary>
        ''' The column is commercial_name1, while the wire and property name is AgencyName. With no
        ''' initializer a new Agency holds Nothing here until it is assigned or passes through a
        ''' serialization hook. After any write or read, Nothing becomes String.Empty.
        ''' </summary>
        <DataField("commercial_name1", True), DataMember(Name:="AgencyName", EmitDefaultValue:=False)> _
        Protected m_AgencyName As String
        ''' <summary>
        ''' Boolean flag; written only when True.
        ''' </summary>
        <DataField("process_auto_refund"), DataMember(Name:="ProcessAutoRefund", EmitDefaultValue:=False)> _
        Protected m_ProcessAutoRefund As Boolean
        <DataField("ignore_default_effective_date"), DataMember(Name:="IgnoreDefaultEffectiveDate", EmitDefaultValue:=False)> _
        Protected m_IgnoreDefaultEffectiveDate As Boolean
        <DataField("esign_sign_on_paper_enabled"), DataMember(Name:="ESignSignOnPaperEnabled", EmitDefaultValue:=False)> _
        Dim m_ESignSignOnPaperEnabled As Boolean
        <DataField("esign_remote_signing_enabled"), DataMember(Name:="ESignRemoteSigningEnabled", EmitDefaultValue:=False)> _
        Dim m_ESignRemoteSigningEnabled As Boolean
        <DataField("esign_in_office_signing_enabled"), DataMember(Name:="ESignInOfficeSigningEnabled", EmitDefaultValue:=False)> _
        Dim m_ESignInOfficeSigningEnabled As Boolean
        <DataField("esign_sms_signing_enabled"), DataMember(Name:="ESignSMSSigningEnabled", EmitDefaultValue:=False)> _
        Dim m_ESignSMSSigningEnabled As Boolean
        ''' <summary>
        ''' The AlwaysOrder flags are independent Booleans; setting one does not change the others
        ''' here.
        ''' </summary>
        <DataField("always_order_add"), DataMember(Name:="AlwaysOrderADD", EmitDefaultValue:=False)> _
        Protected m_AlwaysOrderADD As Boolean
        <DataField("always_order_mvr"), DataMember(Name:="AlwaysOrderMVR", EmitDefaultValue:=False)> _
        Protected m_AlwaysOrderMVR As Boolean
        <DataField("always_order_clue"), DataMember(Name:="AlwaysOrderClue", EmitDefaultValue:=False)> _
        Protected m_AlwaysOrderClue As Boolean
        ''' <summary>
        ''' Boolean flag, written only when True.
        ''' </summary>
        <DataField("hold_statements"), DataMember(Name:="HoldStatements", EmitDefaultValue:=False)> _
        Protected m_HoldStatements As Boolean
        ''' <summary>
        ''' The column starts with a digit group, has_1099_on_file, while the wire name is
        ''' Has1099OnFile.
        ''' </summary>
        <DataField("has_1099_on_file"), DataMember(Name:="Has1099OnFile", EmitDefaultValue:=False)> _
        Protected m_Has1099OnFile As Boolean
        <DataField("agencyterritorytype_id"), DataMember(Name:="AgencyTerritoryTypeId", EmitDefaultValue:=False)> _
        Protected m_AgencyTerritoryTypeId As Integer
        <DataField("comparativeratertype_id"), DataMember(Name:="ComparativeRaterTypeId", EmitDefaultValue:=False)> _
        Protected m_ComparativeRaterTypeId As Integer
        ''' <summary>
        ''' The column name is written with a capital T, agencykeymarketingareaType_id. Keep that
        ''' spelling when it is compared or mapped elsewhere.
        ''' </summary>
        <DataField("agencykeymarketingareaType_id"), DataMember(Name:="AgencyKeyMarketingAreaTypeId", EmitDefaultValue:=False)> _
        Protected m_AgencyKeyMarketingAreaTypeId As Integer
        <DataField("w9classificationtype_id"), DataMember(Name:="W9ClassificationTypeId", EmitDefaultValue:=False)> _
        Protected m_W9ClassificationTypeId As Integer
        ''' <summary>
        ''' Has no initializer and is left out of every serialization hook. GroupCode can therefore
        ''' be Nothing on a new object and after a round trip, unlike Code.
        ''' </summary>
        <DataField("group_code"), DataMember(Name:="GroupCode", EmitDefaultValue:=False)> _
        Protected m_GroupCode As String
        <DataField("allow_flood_quote"), DataMember(Name:="AllowFloodQuote", EmitDefaultValue:=False)> _
        Protected m_AllowFloodQuote As Boolean
        <DataField("skip_bulking_agency_eft"), DataMember(Name:="SkipBulkingAgencyEFT", EmitDefaultValue:=False)> _
        Private m_SkipBulkingAgencyEFT As Boolean
        <DataField("external_agency_number_1"), DataMember(Name:="ExternalAgencyNumber1", EmitDefaultValue:=False)> _
        Protected m_ExternalAgencyNumber1 As String
        <DataField("external_agency_number_2"), DataMember(Name:="ExternalAgencyNumber2", EmitDefaultValue:=False)> _
        Protected m_ExternalAgencyNumber2 As String
        <DataField("external_agency_number_3"), DataMember(Name:="ExternalAgencyNumber3", EmitDefaultValue:=False)> _
        Protected m_ExternalAgencyNumber3 As String
        <DataField("always_order_rvp"), DataMember(Name:="AlwaysOrderRVP", EmitDefaultValue:=False)> _
        Protected m_AlwaysOrderRVP As Boolean
        <DataField("is_claims_download"), DataMember(Name:="DownloadClaims", EmitDefaultValue:=False)> _
        Protected m_DownloadClaims As Boolean
        ''' <summary>
        ''' Boolean flag; written only when True.
        ''' </summary>
        <DataField("use_feature_level_adjuster"), DataMember(Name:="UseFeatureLevelAdjuster", EmitDefaultValue:=False)> _
        Protected m_UseFeatureLevelAdjuster As Boolean
        ''' <summary>
        ''' Integer taken from the column asr_users_id. The wire and property name AsrUser has no Id
        ''' suffix, and the same pattern applies to the next two fields.
        ''' </summary>
        <DataField("asr_users_id"), DataMember(Name:="AsrUser", EmitDefaultValue:=False)> _
        Protected m_AsrUser As Integer
        <DataField("marketing_mgr_users_id"), DataMember(Name:="MarketingMgrUser", EmitDefaultValue:=False)> _
        Protected m_MarketingMgrUser As Integer
        <DataField("underwriter_users_id"), DataMember(Name:="UnderwriterUser", EmitDefaultValue:=False)> _
        Protected m_UnderwriterUser As Integer
        ''' <summary>
        ''' Filled only through this field, since the property has no setter. It is in the hook
        ''' lists, so a blank display name is omitted and arrives as String.Empty.
        ''' </summary>
        <DataField("underwriter_users_display_name", True), DataMember(Name:="UnderwriterUsersDisplayName", EmitDefaultValue:=False)> _
        Protected m_UnderwriterUsersDisplayName As String

        ''' <summary>
        ''' Has no DataField attribute. The SecondaryAddress property maps it through the
        ''' AgencyAddressLink link table instead.
        ''' </summary>
        <DataMember(Name:="SecondaryAddress", EmitDefaultValue:=False)> _
        Protected m_SecondaryAddress As Address

        ''' <summary>
        ''' Has no DataField attribute. It uses the same AgencyAddressLink link table as
        ''' SecondaryAddress.
        ''' </summary>
        <DataMember(Name:="CommissionsAddress", EmitDefaultValue:=False)> _
        Protected m_CommissionsAddress As Address

        ''' <summary>
        ''' Mapped through AgencyNameLink on its property. Because the getter creates no default,
        ''' this field stays Nothing until a Name is assigned.
        ''' </summary>
        <DataMember(Name:="SystemContactName", EmitDefaultValue:=False)> _
        Protected m_SystemContactName As Name

        ''' <summary>
        ''' Integer id read from billto_id; 0 is omitted on the wire.
        ''' </summary>
        <DataField("billto_id"), DataMember(Name:="BillToId", EmitDefaultValue:=False)> _
        Protected m_BillToId As Integer
        ''' <summary>
        ''' The column is payplan_dscr and the wire name is PayPlanDescription. With no initializer
        ''' it starts as Nothing, but the hooks treat it like the other strings, so it reads
        ''' String.Empty after any serialization pass.
        ''' </summary>
        <DataField("payplan_dscr"), DataMember(Name:="PayPlanDescription", EmitDefaultValue:=False)> _
        Protected m_PayPlanDescription As String
        <DataMember(Name:="AgencyActivitySummary", EmitDefaultValue:=False)> _
        Dim m_AgencyActivitySummary As AgencyActivitySummaryItem
        <DataMember(Name:="AgencyContact", EmitDefaultValue:=False)> _
        Protected m_AgencyContact As Entity
        <DataField("contingency_agreement_yesno_id"), DataMember(Name:="ContingencyAgreementYesNoId", EmitDefaultValue:=False)> _
        Protected m_ContingencyAgreementYesNoId As Integer
        <DataField("monthly_app_volume_personal_auto"), DataMember(Name:="MonthlyAppVolumePersonalAuto", EmitDefaultValue:=False)> _
        Protected m_MonthlyAppVolumePersonalAuto As Integer
        ''' <summary>
        ''' Integer target; there is no range or sign check on it here.
        ''' </summary>
        <DataField("monthly_app_volume_target"), DataMember(Name:="MonthlyAppVolumeTarget", EmitDefaultValue:=False)> _
        Protected m_MonthlyAppVolumeTarget As Integer
        <DataField("sales_commitment_agreement_yesno_id"), DataMember(Name:="SalesCommitmentAgreementYesNoId", EmitDefaultValue:=False)> _
        Protected m_SalesCommitmentAgreementYesNoId As Integer
        ''' <summary>
        ''' A plain Date, not InsDateTime, so the hooks never touch it. The initializer value is not
        ''' Date's default, so it is written. If the member is missing from a payload, the field
        ''' stays at Date's default, because initializers do not run during deserialization.
        ''' </summary>
        <DataField("sales_date_added"), DataMember(Name:="SalesDateAdded", EmitDefaultValue:=False)> _
        Protected m_SalesDateAdded As Date = #1/1/1800#
        ''' <summary>
        ''' Decimal amount; 0D is omitted and reads back as 0D.
        ''' </summary>
        <DataField("yearly_minimum_prem_commitment"), DataMember(Name:="YearlyMinimumPremiumCommitment", EmitDefaultValue:=False)> _
        Protected m_YearlyMinimumPremiumCommitment As Decimal
        ''' <summary>
        ''' The only field after the SetFieldValue2 block whose setter uses SetFieldValue again.
        ''' </summary>
        <DataField("draft_primary_agencyeft_from_agency_user"), DataMember(Name:="DraftPrimaryAgencyEFTFromAgencyUser", EmitDefaultValue:=False)> _
        Protected m_DraftPrimaryAgencyEFTFromAgencyUser As Boolean
#End Region

#Region " Properties "
        ''' <summary>
        ''' Every setter passes its own property name as the third argument to SetFieldValue; keep
        ''' that string in step when renaming a property. The class is marked DebuggerStepThrough,
        ''' so the debugger steps over these accessors and the serialization hooks.
        ''' </summary>
        Public Property Upload() As Boolean
            Get
                ' Scalar getters return the field as stored. Nothing is computed, trimmed or
                ' defaulted on read.
                Return m_Upload
            End Get
            Set(ByVal value As Boolean)
                ' The fourth argument is True for every scalar property. The address, name and
                ' collection properties registered in Children pass False, except
                ' AgencyActivityDetailInformation, AgencyActivitySummary and AgencyContact, which
                ' pass True.
                SetFieldValue(m_Upload, value, "Upload", True)
            End Set
        End Property
        Public Property NonrenewDate() As InsDateTime
            Get
                Return m_NonrenewDate
            End Get
            Set(ByVal value As InsDateTime)
                ' Assigning a date does not normalise it. Empty and nothing states are switched
                ' only inside the serialization hooks.
                SetFieldValue(m_NonrenewDate, value, "NonrenewDate", True)
            End Set
        End Property
        Public Property EstablishDate() As InsDateTime
            Get
                Return m_EstablishDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_EstablishDate, value, "EstablishDate", True)
            End Set
        End Property
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                ' AgencyId is the key column named in the DataTable attribute, yet its setter goes
                ' through the same SetFieldValue path as any other scalar.
                SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property
        Public Property Al3TransactionCount() As String
            Get
                Return m_Al3TransactionCount
            End Get
            Set(ByVal value As String)
                ' Nothing can be assigned here. The getter returns Nothing until the next
                ' serialization pass or deserialization. Example: set Nothing, serialize, then
                ' read the property, and it returns String.Empty.
                SetFieldValue(m_Al3TransactionCount, value, "Al3TransactionCount", True)
            End Set
        End Property
        Public Property RatingDisk() As Integer
            Get
                Return m_RatingDisk
            End Get
            Set(ByVal value As Integer)
                ' Integer passed through unchanged; no validation is done in this setter.
                SetFieldValue(m_RatingDisk, value, "RatingDisk", True)
            End Set
        End Property
        Public Property SuspendDate() As InsDateTime
            Get
                Return m_SuspendDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_SuspendDate, value, "SuspendDate", True)
            End Set
        End Property
        Public Property PrintAgentCopies() As Boolean
            Get
                Return m_PrintAgentCopies
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_PrintAgentCopies, value, "PrintAgentCopies", True)
            End Set
        End Property
        Public Property NumberManuals() As Integer
            Get
                Return m_NumberManuals
            End Get
            Set(ByVal value As Integer)
                ' Integer passed through unchanged; no validation is done in this setter.
                SetFieldValue(m_NumberManuals, value, "NumberManuals", True)
            End Set
        End Property
        Public Property Al3Account() As String
            Get
                Return m_Al3Account
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Al3Account, value, "Al3Account", True)
            End Set
        End Property
        Public Property Al3OriginalAddress() As String
            Get
                Return m_Al3OriginalAddress
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Al3OriginalAddress, value, "Al3OriginalAddress", True)
            End Set
        End Property
        Public Property RehabDate() As InsDateTime
            Get
                Return m_RehabDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_RehabDate, value, "RehabDate", True)
            End Set
        End Property
        Public Property VinLookup() As Boolean
            Get
                Return m_VinLookup
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_VinLookup, value, "VinLookup", True)
            End Set
        End Property
        Public Property Download() As Boolean
            Get
                Return m_Download
            End Get
            Set(ByVal value As Boolean)
                ' Each download flag has its own setter; changing Download leaves IsEDocDownload,
                ' DownloadCommission and DownloadClaims as they were.
                SetFieldValue(m_Download, value, "Download", True)
            End Set
        End Property
        Public Property IsEDocDownload() As Boolean
            Get
                Return m_IsEDocDownload
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IsEDocDownload, value, "IsEDocDownload", True)
            End Set
        End Property
        Public Property DownloadCommission() As Boolean
            Get
                Return m_DownloadCommission
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_DownloadCommission, value, "DownloadCommission", True)
            End Set
        End Property
        Public Property ApproxVolume() As Decimal
            Get
                Return m_ApproxVolume
            End Get
            Set(ByVal value As Decimal)
                ' The Decimal is stored as given, with no rounding or range check.
                SetFieldValue(m_ApproxVolume, value, "ApproxVolume", True)
            End Set
        End Property
        Public Property Al3ContractNum() As String
            Get
                Return m_Al3ContractNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Al3ContractNum, value, "Al3ContractNum", True)
            End Set
        End Property
        Public Property AgencyManagementSystemsId() As Integer
            Get
                Return m_AgencyManagementSystemsId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyManagementSystemsId, value, "AgencyManagementSystemsId", True)
            End Set
        End Property
        Public Property CloseDate() As InsDateTime
            Get
                Return m_CloseDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_CloseDate, value, "CloseDate", True)
            End Set
        End Property
        Public Property Status() As Boolean
            Get
                Return m_Status
            End Get
            Set(ByVal value As Boolean)
                ' Stored as a Boolean. False is not written to the payload and comes back as
                ' False.
                SetFieldValue(m_Status, value, "Status", True)
            End Set
        End Property
        Public Property AgencyGroupId() As Integer
            Get
                Return m_AgencyGroupId
            End Get
            Set(ByVal value As Integer)
                ' Setting the id does not load or replace the AgencyGroup object held in the
                ' separate field.
                SetFieldValue(m_AgencyGroupId, value, "AgencyGroupId", True)
            End Set
        End Property
        Public Property AgencyGroup() As AgencyGroup
            Get
                Return m_AgencyGroup
            End Get
            Set(ByVal value As AgencyGroup)
                ' Passes True like the scalar setters, not False like the children. AgencyGroup is
                ' not listed in Children.
                SetFieldValue(m_AgencyGroup, value, "AgencyGroup", True)
            End Set
        End Property
        Public Property AgencyManagementSystemsVersion() As String
            Get
                Return m_AgencyManagementSystemsVersion
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AgencyManagementSystemsVersion, value, "AgencyManagementSystemsVersion", True)
            End Set
        End Property
        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                ' The text is stored exactly as given. Only a blank or whitespace-only Code is
                ' changed, and only by the serialization hooks.
                SetFieldValue(m_Code, value, "Code", True)
            End Set
        End Property
        Public Property SoldTo() As Integer
            Get
                Return m_SoldTo
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SoldTo, value, "SoldTo", True)
            End Set
        End Property
        Public Property SoldToAgencyName() As String
            Get
                Return m_SoldToAgencyName
            End Get
            Set(ByVal value As String)
                ' Accepts Nothing. No hook replaces it, so Nothing set here is what a reader
                ' receives.
                SetFieldValue(m_SoldToAgencyName, value, "SoldToAgencyName", True)
            End Set
        End Property
        Public Property Al3UserId() As String
            Get
                Return m_Al3UserId
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Al3UserId, value, "Al3UserId", True)
            End Set
        End Property
        Public Property AppointedDate() As InsDateTime
            Get
                Return m_AppointedDate
            End Get
            Set(ByVal value As InsDateTime)
                ' Stores the date as given; empty and nothing states are handled only in the
                ' hooks.
                SetFieldValue(m_AppointedDate, value, "AppointedDate", True)
            End Set
        End Property
        Public Property BillMethodId() As Integer
            Get
                Return m_BillMethodId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillMethodId, value, "BillMethodId", True)
            End Set
        End Property
        Public Property AgencyCommissionTypeId() As Integer
            Get
                Return m_AgencyCommissionTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyCommissionTypeId, value, "AgencyCommissionTypeId", True)
            End Set
        End Property
        Public Property AgencyTypeId() As Integer
            Get
                Return m_AgencyTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyTypeId, value, "AgencyTypeId", True)
            End Set
        End Property
        Public Property AgencyInsideSalesRepresentativeId() As Integer
            Get
                Return m_AgencyInsideSalesRepresentativeId
            End Get
            Set(ByVal value As Integer)
                ' The property name follows the wire name, not the shorter column
                ' agencyinsidesalesrep_id.
                SetFieldValue(m_AgencyInsideSalesRepresentativeId, value, "AgencyInsideSalesRepresentativeId", True)
            End Set
        End Property
        Public Property PrimaryAgency() As Boolean
            Get
                Return m_PrimaryAgency
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_PrimaryAgency, value, "PrimaryAgency", True)
            End Set
        End Property
        Public Property DOIStatusId() As Integer
            Get
                Return m_DOIStatusId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DOIStatusId, value, "DOIStatusId", True)
            End Set
        End Property
        Public Property AffiliationId() As Integer
            Get
                Return m_AffiliationId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AffiliationId, value, "AffiliationId", True)
            End Set
        End Property
        Public Property EoPolicyInFile() As Boolean
            Get
                Return m_EoPolicyInFile
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_EoPolicyInFile, value, "EoPolicyInFile", True)
            End Set
        End Property
        Public Property EoPolicyExpiryDate() As InsDateTime
            Get
                Return m_EoPolicyExpiryDate
            End Get
            Set(ByVal value As InsDateTime)
                ' Stores the date as given. The hooks later switch an empty expiry date to nothing
                ' for the write and back again.
                SetFieldValue(m_EoPolicyExpiryDate, value, "EoPolicyExpiryDate", True)
            End Set
        End Property
        Public Property EoClaimLimit() As String
            Get
                Return m_EoClaimLimit
            End Get
            Set(ByVal value As String)
                ' Stored as text with no numeric parsing or range check in this class.
                SetFieldValue(m_EoClaimLimit, value, "EoClaimLimit", True)
            End Set
        End Property
        Public Property ElectronicPolicyForms() As Boolean
            Get
                Return m_ElectronicPolicyForms
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ElectronicPolicyForms, value, "ElectronicPolicyForms", True)
            End Set
        End Property
        Public Property ElectronicCommissionStatement() As Boolean
            Get
                Return m_ElectronicCommissionStatement
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ElectronicCommissionStatement, value, "ElectronicCommissionStatement", True)
            End Set
        End Property
        Public Property W9OnFile() As Boolean
            Get
                Return m_W9OnFile
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_W9OnFile, value, "W9OnFile", True)
            End Set
        End Property
        Public Property Al3MessageCount() As String
            Get
                Return m_Al3MessageCount
            End Get
            Set(ByVal value As String)
                ' Text count, stored as given; blank values are handled only by the hooks.
                SetFieldValue(m_Al3MessageCount, value, "Al3MessageCount", True)
            End Set
        End Property
        Public Property Conversion() As Boolean
            Get
                Return m_Conversion
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Conversion, value, "Conversion", True)
            End Set
        End Property
        Public Property EFTCommissions() As Boolean
            Get
                Return m_EFTCommissions
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_EFTCommissions, value, "EFTCommissions", True)
            End Set
        End Property
        Public Property PrinterTypeId() As Integer
            Get
                Return m_PrinterTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PrinterTypeId, value, "PrinterTypeId", True)
            End Set
        End Property
        Public Property AutomaticCredit() As Boolean
            Get
                Return m_AutomaticCredit
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_AutomaticCredit, value, "AutomaticCredit", True)
            End Set
        End Property
        Public Property OverRideMSBRenewalRollOn() As Boolean
            Get
                Return m_OverRideMSBRenewalRollOn
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_OverRideMSBRenewalRollOn, value, "OverRideMSBRenewalRollOn", True)
            End Set
        End Property
        Public Property DisableAutomaticCreditRenewal() As Boolean
            Get
                Return m_DisableAutomaticCreditRenewal
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_DisableAutomaticCreditRenewal, value, "DisableAutomaticCreditRenewal", True)
            End Set
        End Property
        Public Property AgencyName() As String
            Get
                Return m_AgencyName
            End Get
            Set(ByVal value As String)
                ' Non-blank text is stored and written exactly as given, with no trimming. Only an
                ' all-whitespace name is dropped by the hooks, and it reads back as String.Empty.
                SetFieldValue(m_AgencyName, value, "AgencyName", True)
            End Set
        End Property
        Public Property ProcessAutoRefund() As Boolean
            Get
                Return m_ProcessAutoRefund
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ProcessAutoRefund, value, "ProcessAutoRefund", True)
            End Set
        End Property
        Public Property IgnoreDefaultEffectiveDate() As Boolean
            Get
                Return m_IgnoreDefaultEffectiveDate
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IgnoreDefaultEffectiveDate, value, "IgnoreDefaultEffectiveDate", True)
            End Set
        End Property
        ''' <summary>
        ''' This property returns if sign on paper should be disabled.
        ''' </summary>
        Public ReadOnly Property DisableSignOnPaper As Boolean
            Get
                ' Derived, not stored. With no backing field or DataMember it is not serialized.
                ' It always equals the opposite of ESignSignOnPaperEnabled: False there gives True
                ' here.
                Return (Not Me.ESignSignOnPaperEnabled)
            End Get
        End Property

        ''' <summary>
        ''' This property gets or sets if sign on paper is enabled.
        ''' </summary>
        Public Property ESignSignOnPaperEnabled As Boolean
            Get
                Return m_ESignSignOnPaperEnabled
            End Get
            Set(ByVal value As Boolean)
                ' DisableSignOnPaper is computed on each read, so setting True here makes it
                ' return False straight away.
                SetFieldValue(m_ESignSignOnPaperEnabled, value, "ESignSignOnPaperEnabled", True)
            End Set
        End Property

        ''' <summary>
        ''' This property gets or sets if remote signing is enabled.
        ''' </summary>
        Public Property ESignRemoteSigningEnabled As Boolean
            Get
                Return m_ESignRemoteSigningEnabled
            End Get
            Set(ByVal value As Boolean)
                ' Independent of the other ESign flags; nothing derived from this one is computed
                ' in this class.
                SetFieldValue(m_ESignRemoteSigningEnabled, value, "ESignRemoteSigningEnabled", True)
            End Set
        End Property

        ''' <summary>
        ''' This property gets or sets if in office signing is enabled.
        ''' </summary>
        Public Property ESignInOfficeSigningEnabled As Boolean
            Get
                Return m_ESignInOfficeSigningEnabled
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ESignInOfficeSigningEnabled, value, "ESignInOfficeSigningEnabled", True)
            End Set
        End Property

        ''' <summary>
        ''' This property gets or sets if SMS signing is enabled.
        ''' </summary>
        Public Property ESignSMSSigningEnabled As Boolean
            Get
                Return m_ESignSMSSigningEnabled
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ESignSMSSigningEnabled, value, "ESignSMSSigningEnabled", True)
            End Set
        End Property
        Public Property AlwaysOrderADD() As Boolean
            Get
                Return m_AlwaysOrderADD
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_AlwaysOrderADD, value, "AlwaysOrderADD", True)
            End Set
        End Property
        Public Property AlwaysOrderMVR() As Boolean
            Get
                Return m_AlwaysOrderMVR
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_AlwaysOrderMVR, value, "AlwaysOrderMVR", True)
            End Set
        End Property
        Public Property AlwaysOrderClue() As Boolean
            Get
                Return m_AlwaysOrderClue
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_AlwaysOrderClue, value, "AlwaysOrderClue", True)
            End Set
        End Property
        Public Property HoldStatements() As Boolean
            Get
                Return m_HoldStatements
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_HoldStatements, value, "HoldStatements", True)
            End Set
        End Property
        Public Property Has1099OnFile() As Boolean
            Get
                Return m_Has1099OnFile
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Has1099OnFile, value, "Has1099OnFile", True)
            End Set
        End Property
        Public Property AgencyTerritoryTypeId() As Integer
            Get
                Return m_AgencyTerritoryTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyTerritoryTypeId, value, "AgencyTerritoryTypeId", True)
            End Set
        End Property
        Public Property ComparativeRaterTypeId() As Integer
            Get
                Return m_ComparativeRaterTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ComparativeRaterTypeId, value, "ComparativeRaterTypeId", True)
            End Set
        End Property
        Public Property AgencyKeyMarketingAreaTypeId() As Integer
            Get
                Return m_AgencyKeyMarketingAreaTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyKeyMarketingAreaTypeId, value, "AgencyKeyMarketingAreaTypeId", True)
            End Set
        End Property
        Public Property W9ClassificationTypeId() As Integer
            Get
                Return m_W9ClassificationTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_W9ClassificationTypeId, value, "W9ClassificationTypeId", True)
            End Set
        End Property
        Public Property GroupCode() As String
            Get
                Return m_GroupCode
            End Get
            Set(ByVal value As String)
                ' Accepts Nothing, and no hook changes it afterwards, unlike Code.
                SetFieldValue(m_GroupCode, value, "GroupCode", True)
            End Set
        End Property
        Public Property AllowFloodQuote() As Boolean
            Get
                Return m_AllowFloodQuote
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_AllowFloodQuote, value, "AllowFloodQuote", True)
            End Set
        End Property
        ''' <summary>
        ''' This property indicates whether or not to skip the direct bill bulk transfer for this agency.
        ''' </summary>
        Public Property SkipBulkingAgencyEFT() As Boolean
            Get
                Return m_SkipBulkingAgencyEFT
            End Get
            Set(ByVal value As Boolean)
                ' Writes the Private field through SetFieldValue like the Protected ones.
                SetFieldValue(m_SkipBulkingAgencyEFT, value, "SkipBulkingAgencyEFT", True)
            End Set
        End Property
        Public Property ExternalAgencyNumber1() As String
            Get
                Return m_ExternalAgencyNumber1
            End Get
            Set(ByVal value As String)
                ' The three external number properties are handled identically by the hooks; any
                ' text other than blanks is sent unchanged.
                SetFieldValue(m_ExternalAgencyNumber1, value, "ExternalAgencyNumber1", True)
            End Set
        End Property
        Public Property ExternalAgencyNumber2() As String
            Get
                Return m_ExternalAgencyNumber2
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ExternalAgencyNumber2, value, "ExternalAgencyNumber2", True)
            End Set
        End Property
        Public Property ExternalAgencyNumber3() As String
            Get
                Return m_ExternalAgencyNumber3
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ExternalAgencyNumber3, value, "ExternalAgencyNumber3", True)
            End Set
        End Property
        Public Property AlwaysOrderRVP() As Boolean
            Get
                Return m_AlwaysOrderRVP
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_AlwaysOrderRVP, value, "AlwaysOrderRVP", True)
            End Set
        End Property
        Public Property AgencyCustomData() As InsCollection(Of AgencyCustomDataItem)
            Get
                If m_AgencyCustomData Is Nothing Then m_AgencyCustomData = New InsCollection(Of AgencyCustomDataItem)
                Return m_AgencyCustomData
            End Get
            Set(ByVal value As InsCollection(Of AgencyCustomDataItem))
                ' Assigns the field directly instead of calling SetFieldValue, so replacing this
                ' collection skips the handling every other setter shares. The getter still
                ' substitutes an empty collection whenever the field is Nothing.
                m_AgencyCustomData = value
            End Set
        End Property
        Public Property DownloadClaims() As Boolean
            Get
                Return m_DownloadClaims
            End Get
            Set(ByVal value As Boolean)
                ' The property follows the wire name DownloadClaims, while the column is
                ' is_claims_download.
                SetFieldValue(m_DownloadClaims, value, "DownloadClaims", True)
            End Set
        End Property
        Public Property UseFeatureLevelAdjuster() As Boolean
            Get
                Return m_UseFeatureLevelAdjuster
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_UseFeatureLevelAdjuster, value, "UseFeatureLevelAdjuster", True)
            End Set
        End Property
        Public Property AsrUser() As Integer
            Get
                Return m_AsrUser
            End Get
            Set(ByVal value As Integer)
                ' Integer user id from asr_users_id; 0 is omitted on the wire.
                SetFieldValue(m_AsrUser, value, "AsrUser", True)
            End Set
        End Property
        Public Property MarketingMgrUser() As Integer
            Get
                Return m_MarketingMgrUser
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MarketingMgrUser, value, "MarketingMgrUser", True)
            End Set
        End Property
        Public Property UnderwriterUser() As Integer
            Get
                Return m_UnderwriterUser
            End Get
            Set(ByVal value As Integer)
                ' Setting the id does not refresh UnderwriterUsersDisplayName, which has no setter
                ' and is held separately.
                SetFieldValue(m_UnderwriterUser, value, "UnderwriterUser", True)
            End Set
        End Property
        ''' <summary>
        ''' Has no setter, so callers cannot change this value. It is filled only through the field
        ''' itself, by code inside the class or by deserialization.
        ''' </summary>
        Public ReadOnly Property UnderwriterUsersDisplayName() As String
            Get
                Return m_UnderwriterUsersDisplayName
            End Get
        End Property

        <LinkTable("AgencyAddressLink", New String() {"agency_id", "nameaddresssource_id", "address_id"}, New String() {"added_date", "pcadded_date", "last_modified_date"})> _
        Public Property SecondaryAddress() As Address
            Get
                ' A new Address is created on first read and its change flag is cleared with
                ' ResetIsChanged. Merely reading the property therefore does not make the agency
                ' look as if it holds a new secondary address. The setter is bypassed, so no field
                ' change is recorded for the placeholder.
                If m_SecondaryAddress Is Nothing Then
                    m_SecondaryAddress = New Address()
                    m_SecondaryAddress.ResetIsChanged()
                End If
                ' Later reads return the same instance, so changes made through the returned
                ' reference stay on this agency.
                Return m_SecondaryAddress
            End Get
            Set(ByVal value As Address)
                ' Assigning Nothing clears the field, but the next read creates a fresh empty
                ' placeholder, so the getter never hands back Nothing.
                SetFieldValue(m_SecondaryAddress, value, "SecondaryAddress", False)
            End Set
        End Property

        ''' <summary>
        ''' SecondaryAddress and CommissionsAddress declare the same link table with the same key
        ''' and timestamp columns.
        ''' </summary>
        <LinkTable("AgencyAddressLink", New String() {"agency_id", "nameaddresssource_id", "address_id"}, New String() {"added_date", "pcadded_date", "last_modified_date"})> _
        Public Property CommissionsAddress() As Address
            Get
                ' Same lazy placeholder as SecondaryAddress: it is created on first read with its
                ' change flag cleared, without going through the setter.
                If m_CommissionsAddress Is Nothing Then
                    m_CommissionsAddress = New Address()
                    m_CommissionsAddress.ResetIsChanged()
                End If
                ' Returns the same instance on every later read once it has been created or
                ' assigned.
                Return m_CommissionsAddress
            End Get
            Set(ByVal value As Address)
                ' As with SecondaryAddress, Nothing assigned here is replaced by a new empty
                ' Address on the next read.
                SetFieldValue(m_CommissionsAddress, value, "CommissionsAddress", False)
            End Set
        End Property

        ''' <summary>
        ''' AgencyNameLink names name_id where the address links name address_id; the timestamp
        ''' columns match.
        ''' </summary>
        <LinkTable("AgencyNameLink", New String() {"agency_id", "nameaddresssource_id", "name_id"}, New String() {"added_date", "pcadded_date", "last_modified_date"})> _
        Public Property SystemContactName() As Name
            Get
                ' Unlike the address properties, this has no lazy default. It returns Nothing
                ' until a Name is assigned, so callers and the Children getter must allow for
                ' that.
                Return m_SystemContactName
            End Get
            Set(ByVal value As Name)
                ' Nothing may be assigned and is returned unchanged, since this getter creates no
                ' default.
                SetFieldValue(m_SystemContactName, value, "SystemContactName", False)
            End Set
        End Property

        ''' <summary>
        ''' The phone link names phone_id as its third key column, alongside agency_id and
        ''' nameaddresssource_id.
        ''' </summary>
        <LinkTable("AgencyPhoneLink", New String() {"agency_id", "nameaddresssource_id", "phone_id"}, New String() {"added_date", "pcadded_date", "last_modified_date"})> _
        Public Property SystemContactPhones() As InsCollection(Of Phone)
            Get
                ' Collections are created on first read, so these collection getters never return
                ' Nothing. The placeholder is made without the setter, so no change is recorded
                ' for it.
                If m_SystemContactPhones Is Nothing Then
                    m_SystemContactPhones = New InsCollection(Of Phone)
                End If
                Return m_SystemContactPhones
            End Get
            Set(ByVal value As InsCollection(Of Phone))
                ' Replacing the collection swaps the whole instance. Items in the old collection
                ' are not merged into the new one.
                SetFieldValue(m_SystemContactPhones, value, "SystemContactPhones", False)
            End Set
        End Property

        ''' <summary>
        ''' The email link names email_id as its third key column.
        ''' </summary>
        <LinkTable("AgencyEmailLink", New String() {"agency_id", "nameaddresssource_id", "email_id"}, New String() {"added_date", "pcadded_date", "last_modified_date"})> _
        Public Property SystemContactEmails() As InsCollection(Of Email)
            Get
                If m_SystemContactEmails Is Nothing Then
                    m_SystemContactEmails = New InsCollection(Of Email)
                End If
                Return m_SystemContactEmails
            End Get
            Set(ByVal value As InsCollection(Of Email))
                SetFieldValue(m_SystemContactEmails, value, "SystemContactEmails", False)
            End Set
        End Property

        ''' <summary>
        ''' Has no LinkTable attribute, unlike the contact collections above, but gets the same lazy
        ''' empty collection.
        ''' </summary>
        Public Property CompanyStateLobs() As InsCollection(Of Administration.CompanyStateLOBAgency)
            Get
                If m_CompanyStateLobs Is Nothing Then m_CompanyStateLobs = New InsCollection(Of Administration.CompanyStateLOBAgency)
                Return m_CompanyStateLobs
            End Get
            Set(ByVal value As InsCollection(Of Administration.CompanyStateLOBAgency))
                SetFieldValue(m_CompanyStateLobs, value, "CompanyStateLobs", False)
            End Set
        End Property

        ''' <summary>
        ''' This link table has no nameaddresssource_id column, unlike the contact links above, and
        ''' lists its timestamp columns in a different order.
        ''' </summary>
        <LinkTable("AgencyOtherCarrierNameLink", New String() {"agency_id", "name_id"}, New String() {"added_date", "last_modified_date", "pcadded_date"})>
        Public Property OtherCarriers() As InsCollection(Of Name)
            Get
                ' Shares the Name element type with SystemContactName, but is a collection stored
                ' through its own link table.
                If m_OtherCarriers Is Nothing Then m_OtherCarriers = New InsCollection(Of Name)
                Return m_OtherCarriers
            End Get
            Set(ByVal value As InsCollection(Of Name))
                SetFieldValue(m_OtherCarriers, value, "OtherCarriers", False)
            End Set
        End Property

        ''' <summary>
        ''' No LinkTable attribute; the getter creates an empty collection when the field is
        ''' Nothing.
        ''' </summary>
        Public Property AgencyQueues() As InsCollection(Of AgencyQueue)
            Get
                If m_AgencyQueues Is Nothing Then m_AgencyQueues = New InsCollection(Of AgencyQueue)
                Return m_AgencyQueues
            End Get
            Set(ByVal value As InsCollection(Of AgencyQueue))
                SetFieldValue(m_AgencyQueues, value, "AgencyQueues", False)
            End Set
        End Property

        ''' <summary>
        ''' Same lazy empty collection as the other collection getters.
        ''' </summary>
        Public Property AgencySuppressedFormCategories() As InsCollection(Of AgencyFormCategorySuppressionLink)
            Get
                If m_AgencySuppressedFormCategories Is Nothing Then m_AgencySuppressedFormCategories = New InsCollection(Of AgencyFormCategorySuppressionLink)
                Return m_AgencySuppressedFormCategories
            End Get
            Set(ByVal value As InsCollection(Of AgencyFormCategorySuppressionLink))
                SetFieldValue(m_AgencySuppressedFormCategories, value, "AgencySuppressedFormCategories", False)
            End Set
        End Property

        ''' <summary>
        ''' Same lazy empty collection as the other collection getters.
        ''' </summary>
        Public Property AgencyProducers() As InsCollection(Of AgencyProducer)
            Get
                If m_AgencyProducers Is Nothing Then m_AgencyProducers = New InsCollection(Of AgencyProducer)
                Return m_AgencyProducers
            End Get
            Set(ByVal value As InsCollection(Of AgencyProducer))
                SetFieldValue(m_AgencyProducers, value, "AgencyProducers", False)
            End Set
        End Property

        Public Property AgencySecondaryUnderwriters() As InsCollection(Of AgencySecondaryUnderwriter)
            Get
                If m_AgencySecondaryUnderwriters Is Nothing Then m_AgencySecondaryUnderwriters = New InsCollection(Of AgencySecondaryUnderwriter)
                Return m_AgencySecondaryUnderwriters
            End Get
            Set(ByVal value As InsCollection(Of AgencySecondaryUnderwriter))
                SetFieldValue(m_AgencySecondaryUnderwriters, value, "AgencySecondaryUnderwriters", False)
            End Set
        End Property

        Public Property AgencyWorkflowQueues() As InsCollection(Of AgencyWorkflowQueue)
            Get
                If m_AgencyWorkflowQueues Is Nothing Then m_AgencyWorkflowQueues = New InsCollection(Of AgencyWorkflowQueue)
                Return m_AgencyWorkflowQueues
            End Get
            Set(ByVal value As InsCollection(Of AgencyWorkflowQueue))
                SetFieldValue(m_AgencyWorkflowQueues, value, "AgencyWorkflowQueues", False)
            End Set
        End Property

        ''' <summary>
        ''' AgencyEdocsDownload is also listed as a KnownType on the class.
        ''' </summary>
        Public Property AgencyEdocsDownloads() As InsCollection(Of AgencyEdocsDownload)
            Get
                If m_AgencyEdocsDownloads Is Nothing Then m_AgencyEdocsDownloads = New InsCollection(Of AgencyEdocsDownload)
                Return m_AgencyEdocsDownloads
            End Get
            Set(ByVal value As InsCollection(Of AgencyEdocsDownload))
                SetFieldValue(m_AgencyEdocsDownloads, value, "AgencyEdocsDownloads", False)
            End Set
        End Property

        Public Property AgencyProfiles() As InsCollection(Of AgencyProfile)
            Get
                ' Same lazy creation as the other collections, written as a block If.
                If m_AgencyProfiles Is Nothing Then
                    m_AgencyProfiles = New InsCollection(Of AgencyProfile)
                End If
                Return m_AgencyProfiles
            End Get
            Set(ByVal value As InsCollection(Of AgencyProfile))
                SetFieldValue(m_AgencyProfiles, value, "AgencyProfiles", False)
            End Set
        End Property
        ''' <summary>
        ''' Integer id; 0 is omitted on the wire.
        ''' </summary>
        Public Property BillToId() As Integer
            Get
                Return m_BillToId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillToId, value, "BillToId", True)
            End Set
        End Property
        ''' <summary>
        ''' The column payplan_dscr feeds this text. The hooks replace Nothing with String.Empty, so
        ''' after serialization this getter returns String.Empty rather than Nothing.
        ''' </summary>
        Public Property PayPlanDescription() As String
            Get
                Return m_PayPlanDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PayPlanDescription, value, "PayPlanDescription", True)
            End Set
        End Property
        ''' <summary>
        ''' The property is ClaimProvider, the field is m_MedicalProvider and the wire name on the
        ''' field is ClaimProvider, so three names refer to one collection.
        ''' </summary>
        Public Property ClaimProvider As InsCollection(Of MedicalProvider)
            Get
                If m_MedicalProvider Is Nothing Then
                    m_MedicalProvider = New InsCollection(Of MedicalProvider)
                End If
                Return m_MedicalProvider
            End Get
            Set(ByVal value As InsCollection(Of MedicalProvider))
                SetFieldValue(m_MedicalProvider, value, "MedicalProvider", False)
            End Set
        End Property
        Public Property AgencyActivityDetailInformation() As InsCollection(Of AgencyActivityDetailItem)
            Get
                ' Lazily creates an empty collection. AgencyActivityDetailItem is a KnownType of
                ' the class.
                If m_AgencyActivityDetailInformation Is Nothing Then m_AgencyActivityDetailInformation = New InsCollection(Of AgencyActivityDetailItem)
                Return m_AgencyActivityDetailInformation
            End Get
            Set(ByVal value As InsCollection(Of AgencyActivityDetailItem))
                ' Unlike the other collection setters, this one passes True as the fourth
                ' argument.
                SetFieldValue(m_AgencyActivityDetailInformation, value, "AgencyActivityDetailInformation", True)
            End Set
        End Property
        Public Property AgencyActivitySummary() As AgencyActivitySummaryItem
            Get
                ' Created on first read directly in the field, without the setter, so the read
                ' itself records no change.
                If m_AgencyActivitySummary Is Nothing Then
                    m_AgencyActivitySummary = New AgencyActivitySummaryItem
                End If
                Return m_AgencyActivitySummary
            End Get
            Set(ByVal value As AgencyActivitySummaryItem)
                ' Passes True as the fourth argument, like the detail collection and unlike the
                ' address and contact children.
                SetFieldValue(m_AgencyActivitySummary, value, "AgencyActivitySummary", True)
            End Set
        End Property
        Public Property AgencyContact() As Entity
            Get
                ' No lazy default: this returns Nothing until an entity is assigned.
                Return m_AgencyContact
            End Get
            Set(ByVal value As Entity)
                ' AgencyContact and the properties down to YearlyMinimumPremiumCommitment call
                ' SetFieldValue2 instead of SetFieldValue. DraftPrimaryAgencyEFTFromAgencyUser
                ' goes back to SetFieldValue.
                SetFieldValue2(m_AgencyContact, value, "AgencyContact", True)
            End Set
        End Property
        Public Property ContingencyAgreementYesNoId() As Integer
            Get
                Return m_ContingencyAgreementYesNoId
            End Get
            Set(ByVal value As Integer)
                ' YesNo id stored as an Integer through SetFieldValue2.
                SetFieldValue2(m_ContingencyAgreementYesNoId, value, "ContingencyAgreementYesNoId", True)
            End Set
        End Property
        Public Property MonthlyAppVolumePersonalAuto() As Integer
            Get
                Return m_MonthlyAppVolumePersonalAuto
            End Get
            Set(ByVal value As Integer)
                ' Integer volume stored through SetFieldValue2 with no range check.
                SetFieldValue2(m_MonthlyAppVolumePersonalAuto, value, "MonthlyAppVolumePersonalAuto", True)
            End Set
        End Property
        Public Property MonthlyAppVolumeTarget() As Integer
            Get
                Return m_MonthlyAppVolumeTarget
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_MonthlyAppVolumeTarget, value, "MonthlyAppVolumeTarget", True)
            End Set
        End Property
        Public Property SalesCommitmentAgreementYesNoId() As Integer
            Get
                Return m_SalesCommitmentAgreementYesNoId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_SalesCommitmentAgreementYesNoId, value, "SalesCommitmentAgreementYesNoId", True)
            End Set
        End Property
        ''' <summary>
        ''' A new Agency returns the initializer date. A deserialized one whose payload lacks this
        ''' member returns Date's default instead.
        ''' </summary>
        Public Property SalesDateAdded() As Date
            Get
                Return m_SalesDateAdded
            End Get
            Set(ByVal value As Date)
                ' Any Date is accepted, including Date's default; there is no range check.
                SetFieldValue2(m_SalesDateAdded, value, "SalesDateAdded", True)
            End Set
        End Property
        Public Property YearlyMinimumPremiumCommitment() As Decimal
            Get
                Return m_YearlyMinimumPremiumCommitment
            End Get
            Set(ByVal value As Decimal)
                ' Decimal stored through SetFieldValue2 without rounding.
                SetFieldValue2(m_YearlyMinimumPremiumCommitment, value, "YearlyMinimumPremiumCommitment", True)
            End Set
        End Property
        Public Property DraftPrimaryAgencyEFTFromAgencyUser As Boolean
            Get
                Return m_DraftPrimaryAgencyEFTFromAgencyUser
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_DraftPrimaryAgencyEFTFromAgencyUser, value, "DraftPrimaryAgencyEFTFromAgencyUser", True)
            End Set
        End Property


#End Region

#Region " Methods "

#Region "Child Methods"
        ''' <summary>
        ''' Excluded from serialization and rebuilt on first use. A deserialized Agency therefore
        ''' gets a fresh list whose accessors point at itself.
        ''' </summary>
        <NonSerialized()> _
        Dim m_Children As Children(Of Agency)
        ''' <summary>
        ''' The wire name matches the property name. EmitDefaultValue:=False omits the member while
        ''' the field is Nothing.
        ''' </summary>
        <DataMember(Name:="AgencyActivityDetailInformation", EmitDefaultValue:=False)>
        Protected m_AgencyActivityDetailInformation As InsCollection(Of AgencyActivityDetailItem)
        ''' <summary>
        ''' Serialized under AgencyCustomData, although its setter bypasses SetFieldValue.
        ''' </summary>
        <DataMember(Name:="AgencyCustomData", EmitDefaultValue:=False)>
        Protected m_AgencyCustomData As InsCollection(Of AgencyCustomDataItem)
        ''' <summary>
        ''' Each collection field below is omitted while it is Nothing and then read back as
        ''' Nothing, until its property getter creates an empty one.
        ''' </summary>
        <DataMember(Name:="AgencyEdocsDownloads", EmitDefaultValue:=False)>
        Protected m_AgencyEdocsDownloads As InsCollection(Of AgencyEdocsDownload)
        <DataMember(Name:="AgencyProducers", EmitDefaultValue:=False)>
        Protected m_AgencyProducers As InsCollection(Of AgencyProducer)
        <DataMember(Name:="AgencyProfiles", EmitDefaultValue:=False)>
        Protected m_AgencyProfiles As InsCollection(Of AgencyProfile)
        <DataMember(Name:="AgencyQueues", EmitDefaultValue:=False)>
        Protected m_AgencyQueues As InsCollection(Of AgencyQueue)
        <DataMember(Name:="AgencySecondaryUnderwriters", EmitDefaultValue:=False)>
        Protected m_AgencySecondaryUnderwriters As InsCollection(Of AgencySecondaryUnderwriter)
        <DataMember(Name:="AgencySuppressedFormCategories", EmitDefaultValue:=False)>
        Protected m_AgencySuppressedFormCategories As InsCollection(Of AgencyFormCategorySuppressionLink)
        <DataMember(Name:="AgencyWorkflowQueues", EmitDefaultValue:=False)>
        Protected m_AgencyWorkflowQueues As InsCollection(Of AgencyWorkflowQueue)
        <DataMember(Name:="CompanyStateLobs", EmitDefaultValue:=False)>
        Protected m_CompanyStateLobs As InsCollection(Of Administration.CompanyStateLOBAgency)
        ''' <summary>
        ''' The wire name is ClaimProvider, matching the property name, not the field name or the
        ''' MedicalProvider key used in Children.
        ''' </summary>
        <DataMember(Name:="ClaimProvider", EmitDefaultValue:=False)>
        Protected m_MedicalProvider As InsCollection(Of MedicalProvider)
        <DataMember(Name:="OtherCarriers", EmitDefaultValue:=False)>
        Protected m_OtherCarriers As InsCollection(Of Name)
        <DataMember(Name:="SystemContactEmails", EmitDefaultValue:=False)>
        Protected m_SystemContactEmails As InsCollection(Of Email)
        ''' <summary>
        ''' The getter creates this collection only when it is read, so an agency whose phones were
        ''' never touched writes no SystemContactPhones member.
        ''' </summary>
        <DataMember(Name:="SystemContactPhones", EmitDefaultValue:=False)>
        Protected m_SystemContactPhones As InsCollection(Of Phone)
        ''' <summary>
        ''' Lists every child object and collection under a fixed key with a getter and a setter.
        ''' The list is built once per instance on top of MyBase.Children, so the base type's
        ''' children stay in the same list. The getters go through the properties, so reading a
        ''' child here creates an empty collection, Address or summary item wherever the field was
        ''' Nothing. SystemContactName and AgencyContact have no such default and can come back
        ''' Nothing. AgencyCustomData is not registered here.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built once per instance; later reads return the same list object.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of Agency)(MyBase.Children)
                    ' Each accessor takes the Agency as its parameter x instead of capturing Me,
                    ' and reads and writes through the public properties.
                    m_Children.Add(Of Address)("SecondaryAddress", _
                        Function(x) x.SecondaryAddress, _
                        Sub(x, y) x.SecondaryAddress = y)
                    m_Children.Add(Of Address)("CommissionsAddress", _
                        Function(x) x.CommissionsAddress, _
                        Sub(x, y) x.CommissionsAddress = y)
                    ' The getter can return Nothing here, since SystemContactName has no lazy
                    ' default.
                    m_Children.Add(Of Name)("SystemContactName", _
                        Function(x) x.SystemContactName, _
                        Sub(x, y) x.SystemContactName = y)
                    ' From here on, each collection getter creates an empty collection when its
                    ' field is Nothing, so reading through this list allocates them.
                    m_Children.Add(Of InsCollection(Of Phone))("SystemContactPhones", _
                        Function(x) x.SystemContactPhones, _
                        Sub(x, y) x.SystemContactPhones = y)
                    m_Children.Add(Of InsCollection(Of Email))("SystemContactEmails", _
                        Function(x) x.SystemContactEmails, _
                        Sub(x, y) x.SystemContactEmails = y)
                    m_Children.Add(Of InsCollection(Of Administration.CompanyStateLOBAgency))("CompanyStateLobs", _
                        Function(x) x.CompanyStateLobs, _
                        Sub(x, y) x.CompanyStateLobs = y)
                    m_Children.Add(Of InsCollection(Of Name))("OtherCarriers", _
                        Function(x) x.OtherCarriers, _
                        Sub(x, y) x.OtherCarriers = y)
                    m_Children.Add(Of InsCollection(Of AgencyQueue))("AgencyQueues", _
                        Function(x) x.AgencyQueues, _
                        Sub(x, y) x.AgencyQueues = y)
                    m_Children.Add(Of InsCollection(Of AgencyProducer))("AgencyProducers", _
                        Function(x) x.AgencyProducers, _
                        Sub(x, y) x.AgencyProducers = y)
                    m_Children.Add(Of InsCollection(Of AgencyProfile))("AgencyProfiles", _
                        Function(x) x.AgencyProfiles, _
                        Sub(x, y) x.AgencyProfiles = y)
                    m_Children.Add(Of InsCollection(Of AgencyFormCategorySuppressionLink))("AgencySuppressedFormCategories", _
                        Function(x) x.AgencySuppressedFormCategories, _
                        Sub(x, y) x.AgencySuppressedFormCategories = y)
                    m_Children.Add(Of InsCollection(Of AgencySecondaryUnderwriter))("AgencySecondaryUnderwriters", _
                        Function(x) x.AgencySecondaryUnderwriters, _
                        Sub(x, y) x.AgencySecondaryUnderwriters = y)
                    m_Children.Add(Of InsCollection(Of AgencyWorkflowQueue))("AgencyWorkflowQueues", _
                        Function(x) x.AgencyWorkflowQueues, _
                        Sub(x, y) x.AgencyWorkflowQueues = y)
                    m_Children.Add(Of InsCollection(Of AgencyEdocsDownload))("AgencyEdocsDownloads", _
                        Function(x) x.AgencyEdocsDownloads, _
                        Sub(x, y) x.AgencyEdocsDownloads = y)
                    ' The key is "MedicalProvider" while the property is ClaimProvider. The
                    ' ClaimProvider setter passes the same "MedicalProvider" name to
                    ' SetFieldValue, so both strings have to change together.
                    m_Children.Add(Of InsCollection(Of MedicalProvider))("MedicalProvider", _
                        Function(x) x.ClaimProvider, _
                        Sub(x, y) x.ClaimProvider = y)
                    ' Reading this entry creates the empty detail collection; writing it passes
                    ' True to SetFieldValue.
                    m_Children.Add(Of InsCollection(Of AgencyActivityDetailItem))("AgencyActivityDetailInformation", _
                        Function(x) x.AgencyActivityDetailInformation, _
                        Sub(x, y) x.AgencyActivityDetailInformation = y)
                    ' Reading this entry creates a placeholder summary item through the property
                    ' getter.
                    m_Children.Add(Of AgencyActivitySummaryItem)("AgencyActivitySummary", _
                        Function(x) x.AgencyActivitySummary, _
                        Sub(x, y) x.AgencyActivitySummary = y)
                    ' Registered last. Its getter returns Nothing when no contact is set, and its
                    ' setter goes through SetFieldValue2.
                    m_Children.Add(Of Entity)("AgencyContact", _
                            Function(x) x.AgencyContact, _
                            Sub(x, y) x.AgencyContact = y)
                End If
                ' The same instance is returned to every caller of this property.
                Return m_Children
            End Get
        End Property
#End Region 'Child Methods

#Region "Serialization Methods"
        ''' <summary>
        ''' Runs just before the data contract is written. Blank or whitespace-only strings become
        ''' Nothing, and empty dates are switched to their nothing state, so EmitDefaultValue:=False
        ''' leaves them out of the payload. This changes the live object while the write is in
        ''' progress. For example, an AgencyName of "   " is Nothing during serialization and ""
        ''' afterwards, so whitespace-only text never survives a serialization pass. Any field added
        ''' here must also be added to OnSerializedMethod and OnDeserializedMethod. Otherwise it
        ''' stays Nothing after the write, or arrives as Nothing on the receiving side.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: "  " becomes Nothing and is omitted. After the write, OnSerializedMethod
            ' turns it into String.Empty, so the spaces are gone.
            If String.IsNullOrWhiteSpace(m_Al3TransactionCount) Then m_Al3TransactionCount = Nothing
            If String.IsNullOrWhiteSpace(m_Al3Account) Then m_Al3Account = Nothing
            If String.IsNullOrWhiteSpace(m_Al3OriginalAddress) Then m_Al3OriginalAddress = Nothing
            If String.IsNullOrWhiteSpace(m_Al3ContractNum) Then m_Al3ContractNum = Nothing
            If String.IsNullOrWhiteSpace(m_AgencyManagementSystemsVersion) Then m_AgencyManagementSystemsVersion = Nothing
            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
            If String.IsNullOrWhiteSpace(m_Al3UserId) Then m_Al3UserId = Nothing
            If String.IsNullOrWhiteSpace(m_EoClaimLimit) Then m_EoClaimLimit = Nothing
            If String.IsNullOrWhiteSpace(m_Al3MessageCount) Then m_Al3MessageCount = Nothing
            ' AgencyName may already be Nothing on a new object; IsNullOrWhiteSpace covers
            ' Nothing, empty and whitespace alike.
            If String.IsNullOrWhiteSpace(m_AgencyName) Then m_AgencyName = Nothing
            ' Writes the field directly, since the property has no setter.
            If String.IsNullOrWhiteSpace(m_UnderwriterUsersDisplayName) Then m_UnderwriterUsersDisplayName = Nothing
            ' Only an empty date is switched to the nothing state, so a date holding a value is
            ' written unchanged.
            If m_NonrenewDate.IsEmpty() Then m_NonrenewDate.SetToNothing()
            ' Each date line touches only its own field, so the order of these lines has no effect
            ' on the result.
            If m_EstablishDate.IsEmpty() Then m_EstablishDate.SetToNothing()
            If m_SuspendDate.IsEmpty() Then m_SuspendDate.SetToNothing()
            If m_RehabDate.IsEmpty() Then m_RehabDate.SetToNothing()
            If m_CloseDate.IsEmpty() Then m_CloseDate.SetToNothing()
            If m_AppointedDate.IsEmpty() Then m_AppointedDate.SetToNothing()
            If m_EoPolicyExpiryDate.IsEmpty() Then m_EoPolicyExpiryDate.SetToNothing()
            ' PayPlanDescription and the external numbers come after the dates; each line is
            ' independent, so their position in the list does not matter.
            If String.IsNullOrWhiteSpace(m_PayPlanDescription) Then m_PayPlanDescription = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalAgencyNumber1) Then m_ExternalAgencyNumber1 = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalAgencyNumber2) Then m_ExternalAgencyNumber2 = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalAgencyNumber3) Then m_ExternalAgencyNumber3 = Nothing
        End Sub

        ''' <summary>
        ''' Undoes OnSerializingMethod once the write has finished. Nothing goes back to
        ''' String.Empty and nothing-state dates go back to their empty state, so callers never see
        ''' the Nothing the write needed. This only runs after a completed write; if serialization
        ''' throws partway, the fields keep the Nothing set before the write. Strings that were
        ''' already Nothing are replaced too. AgencyName, UnderwriterUsersDisplayName,
        ''' PayPlanDescription and the three ExternalAgencyNumber fields start as Nothing and read
        ''' as String.Empty after the first serialization.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs the same field list as OnSerializingMethod, in the same order, with
            ' String.Empty in place of Nothing.
            If m_Al3TransactionCount Is Nothing Then m_Al3TransactionCount = String.Empty
            If m_Al3Account Is Nothing Then m_Al3Account = String.Empty
            If m_Al3OriginalAddress Is Nothing Then m_Al3OriginalAddress = String.Empty
            If m_Al3ContractNum Is Nothing Then m_Al3ContractNum = String.Empty
            If m_AgencyManagementSystemsVersion Is Nothing Then m_AgencyManagementSystemsVersion = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
            If m_Al3UserId Is Nothing Then m_Al3UserId = String.Empty
            If m_EoClaimLimit Is Nothing Then m_EoClaimLimit = String.Empty
            If m_Al3MessageCount Is Nothing Then m_Al3MessageCount = String.Empty
            ' Example: a new Agency with AgencyName Nothing reads as String.Empty once it has been
            ' serialized, even though it was never assigned.
            If m_AgencyName Is Nothing Then m_AgencyName = String.Empty
            If m_UnderwriterUsersDisplayName Is Nothing Then m_UnderwriterUsersDisplayName = String.Empty
            ' Only a date that reports IsNothing is changed, so dates holding a value come through
            ' the write unchanged.
            If m_NonrenewDate.IsNothing() Then m_NonrenewDate.SetToEmpty()
            If m_EstablishDate.IsNothing() Then m_EstablishDate.SetToEmpty()
            If m_SuspendDate.IsNothing() Then m_SuspendDate.SetToEmpty()
            If m_RehabDate.IsNothing() Then m_RehabDate.SetToEmpty()
            If m_CloseDate.IsNothing() Then m_CloseDate.SetToEmpty()
            If m_AppointedDate.IsNothing() Then m_AppointedDate.SetToEmpty()
            If m_EoPolicyExpiryDate.IsNothing() Then m_EoPolicyExpiryDate.SetToEmpty()
            ' Restores PayPlanDescription and the three external numbers, matching the lines at
            ' the end of OnSerializingMethod.
            If m_PayPlanDescription Is Nothing Then m_PayPlanDescription = String.Empty
            If m_ExternalAgencyNumber1 Is Nothing Then m_ExternalAgencyNumber1 = String.Empty
            If m_ExternalAgencyNumber2 Is Nothing Then m_ExternalAgencyNumber2 = String.Empty
            If m_ExternalAgencyNumber3 Is Nothing Then m_ExternalAgencyNumber3 = String.Empty
        End Sub

        ''' <summary>
        ''' The data-contract serializer builds this object without running a constructor or field
        ''' initializers. Members dropped by EmitDefaultValue:=False are never assigned, so every
        ''' text field left out of the payload arrives as Nothing. This restores String.Empty and
        ''' the empty date state for the same set of fields that OnSerializingMethod blanks.
        ''' SoldToAgencyName and GroupCode are not in these lists, so they can arrive as Nothing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Mirrors OnSerializedMethod line for line. A field added to the hooks must be added
            ' here too, or a receiver sees Nothing where the sender had String.Empty.
            If m_Al3TransactionCount Is Nothing Then m_Al3TransactionCount = String.Empty
            If m_Al3Account Is Nothing Then m_Al3Account = String.Empty
            If m_Al3OriginalAddress Is Nothing Then m_Al3OriginalAddress = String.Empty
            If m_Al3ContractNum Is Nothing Then m_Al3ContractNum = String.Empty
            If m_AgencyManagementSystemsVersion Is Nothing Then m_AgencyManagementSystemsVersion = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
            If m_Al3UserId Is Nothing Then m_Al3UserId = String.Empty
            If m_EoClaimLimit Is Nothing Then m_EoClaimLimit = String.Empty
            If m_Al3MessageCount Is Nothing Then m_Al3MessageCount = String.Empty
            ' Example: a payload without AgencyName leaves the field Nothing after reading, and
            ' this line turns it into String.Empty.
            If m_AgencyName Is Nothing Then m_AgencyName = String.Empty
            If m_UnderwriterUsersDisplayName Is Nothing Then m_UnderwriterUsersDisplayName = String.Empty
            ' Only a date reporting IsNothing is switched to empty; a date that arrived with a
            ' value is left as it is.
            If m_NonrenewDate.IsNothing() Then m_NonrenewDate.SetToEmpty()
            If m_EstablishDate.IsNothing() Then m_EstablishDate.SetToEmpty()
            If m_SuspendDate.IsNothing() Then m_SuspendDate.SetToEmpty()
            If m_RehabDate.IsNothing() Then m_RehabDate.SetToEmpty()
            If m_CloseDate.IsNothing() Then m_CloseDate.SetToEmpty()
            If m_AppointedDate.IsNothing() Then m_AppointedDate.SetToEmpty()
            If m_EoPolicyExpiryDate.IsNothing() Then m_EoPolicyExpiryDate.SetToEmpty()
            ' Restores the trailing strings the same way, so PayPlanDescription and the external
            ' numbers never reach callers as Nothing after a read.
            If m_PayPlanDescription Is Nothing Then m_PayPlanDescription = String.Empty
            If m_ExternalAgencyNumber1 Is Nothing Then m_ExternalAgencyNumber1 = String.Empty
            If m_ExternalAgencyNumber2 Is Nothing Then m_ExternalAgencyNumber2 = String.Empty
            If m_ExternalAgencyNumber3 Is Nothing Then m_ExternalAgencyNumber3 = String.Empty
        End Sub
#End Region 'Serialization Methods

#End Region

    End Class

End Namespace
