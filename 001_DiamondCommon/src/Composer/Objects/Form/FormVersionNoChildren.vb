Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Claims

Namespace Composer.Objects.Form
''' <summary>
''' Maps one version of a form to a database table through DataField and sends it between services
''' as a DataContract. Only members marked DataMember travel over the wire, and only members marked
''' DataField map to a column.
''' </summary>
<Serializable()>
<System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Table("Connection_Composer", "CustomerFormVersion", "customerformversion_id", "CustomerFormVersion", "FormVersion", New String() {"customerformversion_id"})>
Public Class FormVersionNoChildren
	Inherits ComponentBase

#Region "Member Variables"
	''' <summary>
	''' Every DataMember here sets EmitDefaultValue to False. Values of 0, False or Nothing are left
	''' out of the serialized output, so a receiver cannot tell an unset field from one set to its
	''' default.
	''' </summary>
	<DataField("formversion_id")>
	<System.Runtime.Serialization.DataMember(Name:="FormVersionId", EmitDefaultValue:=False)>
	Protected m_FormVersionId As Integer

	''' <summary>
	''' Mapped to form_id and written only through the FormId property, whose setter passes the name
	''' "FormId" to SetFieldValue.
	''' </summary>
	<DataField("form_id")>
	<System.Runtime.Serialization.DataMember(Name:="FormId", EmitDefaultValue:=False)>
	Protected m_FormId As Integer

	''' <summary>
	''' This id has its own column, companystatelob_id. Nothing in this class derives it from
	''' CompanyId, StateId and LobId or checks the four against each other, so callers must keep
	''' them consistent.
	''' </summary>
	<DataField("companystatelob_id")>
	<System.Runtime.Serialization.DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
	Protected m_CompanyStateLobId As Integer

	''' <summary>
	''' The constructor sets this field and the two below it to 0. See the constructor for how that
	''' start value behaves on the wire.
	''' </summary>
	<DataField("company_id")>
	<System.Runtime.Serialization.DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
	Protected m_CompanyId As Integer

	''' <summary>
	''' StateId is a separate column from CompanyStateLobId, so setting one never updates the other.
	''' </summary>
	<DataField("state_id")>
	<System.Runtime.Serialization.DataMember(Name:="StateId", EmitDefaultValue:=False)>
	Protected m_StateId As Integer

	''' <summary>
	''' LobId is also independent of CompanyStateLobId and is changed only through its own setter.
	''' </summary>
	<DataField("lob_id")>
	<System.Runtime.Serialization.DataMember(Name:="LobId", EmitDefaultValue:=False)>
	Protected m_LobId As Integer

	''' <summary>
	''' The column is checkin_num, but the property is FormVersionNum. CheckInNum reads and writes
	''' this same field, so both names always hold the same value.
	''' </summary>
	<DataField("checkin_num")>
	<System.Runtime.Serialization.DataMember(Name:="FormVersionNum", EmitDefaultValue:=False)>
	Protected m_FormVersionNum As Integer

	''' <summary>
	''' This key and FormVersionKey below are Integers distinct from FormVersionId. Each has its own
	''' column and setter, and none is computed from another here.
	''' </summary>
	<DataField("formversionmetadata_key")>
	<System.Runtime.Serialization.DataMember(Name:="FormVersionMetadataKey", EmitDefaultValue:=False)>
	Protected m_FormVersionMetadataKey As Integer

	<DataField("formversion_key")>
	<System.Runtime.Serialization.DataMember(Name:="FormVersionKey", EmitDefaultValue:=False)>
	Protected m_FormVersionKey As Integer

	''' <summary>
	''' The five date fields share the InsDateTime type, and the constructor leaves all of them
	''' unset. Whether an unset date is emitted depends on that type's default value.
	''' </summary>
	<DataField("edition_date")>
	<System.Runtime.Serialization.DataMember(Name:="EditionDate", EmitDefaultValue:=False)>
	Protected m_EditionDate As InsDateTime

	''' <summary>
	''' NewEffectiveDate and NewExpirationDate are stored separately. No setter here checks that the
	''' effective date falls before the expiration date.
	''' </summary>
	<DataField("new_effective_date")>
	<System.Runtime.Serialization.DataMember(Name:="NewEffectiveDate", EmitDefaultValue:=False)>
	Protected m_NewEffectiveDate As InsDateTime

	<DataField("new_expiration_date")>
	<System.Runtime.Serialization.DataMember(Name:="NewExpirationDate", EmitDefaultValue:=False)>
	Protected m_NewExpirationDate As InsDateTime

	''' <summary>
	''' The column uses the shortened prefix ren_, while the property and wire name spell out
	''' Renewal. Both the DataField and DataMember strings must stay as written to keep the table
	''' mapping and the contract intact.
	''' </summary>
	<DataField("ren_effective_date")>
	<System.Runtime.Serialization.DataMember(Name:="RenewalEffectiveDate", EmitDefaultValue:=False)>
	Protected m_RenewalEffectiveDate As InsDateTime

	<DataField("ren_expiration_date")>
	<System.Runtime.Serialization.DataMember(Name:="RenewalExpirationDate", EmitDefaultValue:=False)>
	Protected m_RenewalExpirationDate As InsDateTime

	''' <summary>
	''' From here on, Boolean flags are omitted from the serialized output when False. A receiver
	''' therefore sees only the flags that are True.
	''' </summary>
	<DataField("manual_form")>
	<System.Runtime.Serialization.DataMember(Name:="ManualForm", EmitDefaultValue:=False)>
	Protected m_ManualForm As Boolean

	<DataField("print_form")>
	<System.Runtime.Serialization.DataMember(Name:="PrintForm", EmitDefaultValue:=False)>
	Protected m_PrintForm As Boolean

	''' <summary>
	''' Whether this field is Nothing or String.Empty decides if it is emitted. The constructor sets
	''' String.Empty, so it is sent, while Nothing is left out.
	''' </summary>
	<DataField("edition_version")>
	<System.Runtime.Serialization.DataMember(Name:="EditionVersion", EmitDefaultValue:=False)>
	Protected m_EditionVersion As String

	''' <summary>
	''' This flag is paired with NotificationMessage below. Nothing here requires a message when the
	''' flag is True or clears the message when it is False.
	''' </summary>
	<DataField("is_eligible_for_notification")>
	<System.Runtime.Serialization.DataMember(Name:="IsEligibleForNotification", EmitDefaultValue:=False)>
	Protected m_IsEligibleForNotification As Boolean

	<DataField("notification_message")>
	<System.Runtime.Serialization.DataMember(Name:="NotificationMessage", EmitDefaultValue:=False)>
	Protected m_NotificationMessage As String

	''' <summary>
	''' PrintFormTypeId and PrintTypeId further down are separate columns and properties, so setting
	''' one never changes the other.
	''' </summary>
	<DataField("printformtype_id")>
	<System.Runtime.Serialization.DataMember(Name:="PrintFormTypeId", EmitDefaultValue:=False)>
	Protected m_PrintFormTypeId As Integer

	''' <summary>
	''' The column is abbreviated to print_ai_copy, while the wire and property names use
	''' PrintAdditionalInterestCopy. The two strings are independent and must each stay fixed.
	''' </summary>
	<DataField("print_ai_copy")>
	<System.Runtime.Serialization.DataMember(Name:="PrintAdditionalInterestCopy", EmitDefaultValue:=False)>
	Protected m_PrintAdditionalInterestCopy As Boolean

	<DataField("print_agency_copy")>
	<System.Runtime.Serialization.DataMember(Name:="PrintAgencyCopy", EmitDefaultValue:=False)>
	Protected m_PrintAgencyCopy As Boolean

	<DataField("print_insured_copy")>
	<System.Runtime.Serialization.DataMember(Name:="PrintInsuredCopy", EmitDefaultValue:=False)>
	Protected m_PrintInsuredCopy As Boolean

	''' <summary>
	''' print_ho_copy maps to PrintHomeOfficeCopy. Both the short column name and the long wire name
	''' must stay fixed.
	''' </summary>
	<DataField("print_ho_copy")>
	<System.Runtime.Serialization.DataMember(Name:="PrintHomeOfficeCopy", EmitDefaultValue:=False)>
	Protected m_PrintHomeOfficeCopy As Boolean

	''' <summary>
	''' print_sp_copy maps to PrintSpecialPayorCopy in the same way.
	''' </summary>
	<DataField("print_sp_copy")>
	<System.Runtime.Serialization.DataMember(Name:="PrintSpecialPayorCopy", EmitDefaultValue:=False)>
	Protected m_PrintSpecialPayorCopy As Boolean

	''' <summary>
	''' PrintOnce and PrintOncePerPackage are independent flags, and nothing here prevents both from
	''' being True.
	''' </summary>
	<DataField("print_once")>
	<System.Runtime.Serialization.DataMember(Name:="PrintOnce", EmitDefaultValue:=False)>
	Protected m_PrintOnce As Boolean

	''' <summary>
	''' This id has its own column, printtype_id, and shares nothing with PrintFormTypeId.
	''' </summary>
	<DataField("printtype_id")>
	<System.Runtime.Serialization.DataMember(Name:="PrintTypeId", EmitDefaultValue:=False)>
	Protected m_PrintTypeId As Integer

	''' <summary>
	''' Unlike most columns here, this name has no underscores. The DataField string must match it
	''' exactly as written.
	''' </summary>
	<DataField("excludefromdisplay")>
	<System.Runtime.Serialization.DataMember(Name:="ExcludeFromDisplay", EmitDefaultValue:=False)>
	Protected m_ExcludeFromDisplay As Boolean

	''' <summary>
	''' This field stores another version's id. No code here checks that it differs from
	''' FormVersionId.
	''' </summary>
	<DataField("new_formversion_id")>
	<System.Runtime.Serialization.DataMember(Name:="NewFormVersionId", EmitDefaultValue:=False)>
	Protected m_NewFormVersionId As Integer

	''' <summary>
	''' This column name is also written without underscores, as printonceperpackage.
	''' </summary>
	<DataField("printonceperpackage")>
	<System.Runtime.Serialization.DataMember(Name:="PrintOncePerPackage", EmitDefaultValue:=False)>
	Protected m_PrintOncePerPackage As Boolean

	<DataField("agency_print_dependent")>
	<System.Runtime.Serialization.DataMember(Name:="AgencyPrintDependent", EmitDefaultValue:=False)>
	Protected m_AgencyPrintDependent As Boolean

	<DataField("print_claimant_copy")>
	<System.Runtime.Serialization.DataMember(Name:="PrintClaimantCopy", EmitDefaultValue:=False)>
	Protected m_PrintClaimantCopy As Boolean

	''' <summary>
	''' elios_ai_copy maps to EliosAdditionalInterestCopy. It has its own column and setter,
	''' separate from PrintAdditionalInterestCopy.
	''' </summary>
	<DataField("elios_ai_copy")>
	<System.Runtime.Serialization.DataMember(Name:="EliosAdditionalInterestCopy", EmitDefaultValue:=False)>
	Protected m_EliosAdditionalInterestCopy As Boolean

	''' <summary>
	''' This type id and the two after it are plain Integers with no enum behind them, so any
	''' Integer is accepted and 0 is omitted when serialized.
	''' </summary>
	<DataField("formcategorytype_id")>
	<System.Runtime.Serialization.DataMember(Name:="FormCategoryTypeId", EmitDefaultValue:=False)>
	Protected m_FormCategoryTypeId As Integer

	<DataField("edocstype_id")>
	<System.Runtime.Serialization.DataMember(Name:="EdocsTypeId", EmitDefaultValue:=False)>
	Protected m_EdocsTypeId As Integer

	<DataField("onetimenotificationformtype_id")>
	<System.Runtime.Serialization.DataMember(Name:="OneTimeNotificationFormTypeId", EmitDefaultValue:=False)>
	Protected m_OneTimeNotificationFormTypeId As Integer

	<DataField("print_billto_copy")>
	<System.Runtime.Serialization.DataMember(Name:="PrintBillToCopy", EmitDefaultValue:=False)>
	Protected m_PrintBillToCopy As Boolean

	''' <summary>
	''' MultiYearFormTypeId is a plain Integer id. Unlike ClaimFormLevelId, no enum limits its
	''' values.
	''' </summary>
	<DataField("multiyearformtype_id")>
	<System.Runtime.Serialization.DataMember(Name:="MultiYearFormTypeId", EmitDefaultValue:=False)>
	Protected m_MultiYearFormTypeId As Integer

	''' <summary>
	''' The two print location flags below are independent, so both may be True or both False.
	''' </summary>
	<DataField("printlocation_insured_agency")>
	<System.Runtime.Serialization.DataMember(Name:="PrintLocationInsuredAgency", EmitDefaultValue:=False)>
	Protected m_PrintLocationInsuredAgency As Boolean

	<DataField("printlocation_insured_home")>
	<System.Runtime.Serialization.DataMember(Name:="PrintLocationInsuredHome", EmitDefaultValue:=False)>
	Protected m_PrintLocationInsuredHome As Boolean

	''' <summary>
	''' IsClaimForm, IsBillingForm and IsCreateBill are separate flags. Nothing here makes
	''' IsCreateBill depend on IsBillingForm.
	''' </summary>
	<DataField("is_claim_form")>
	<System.Runtime.Serialization.DataMember(Name:="IsClaimForm", EmitDefaultValue:=False)>
	Protected m_IsClaimForm As Boolean

	<DataField("is_billing_form")>
	<System.Runtime.Serialization.DataMember(Name:="IsBillingForm", EmitDefaultValue:=False)>
	Protected m_IsBillingForm As Boolean

	<DataField("is_create_bill")>
	<System.Runtime.Serialization.DataMember(Name:="IsCreateBill", EmitDefaultValue:=False)>
	Protected m_IsCreateBill As Boolean

	''' <summary>
	''' The three proof-of-mail flags below each have their own column and setter.
	''' </summary>
	<DataField("insured_proofofmail")>
	<System.Runtime.Serialization.DataMember(Name:="InsuredProofOfMail", EmitDefaultValue:=False)>
	Protected m_InsuredProofOfMail As Boolean

	''' <summary>
	''' ai_proofofmail maps to AIProofOfMail, which keeps the AI capitals in the wire name.
	''' </summary>
	<DataField("ai_proofofmail")>
	<System.Runtime.Serialization.DataMember(Name:="AIProofOfMail", EmitDefaultValue:=False)>
	Protected m_AIProofOfMail As Boolean

	<DataField("thirdpartydesignee_proofofmail")>
	<System.Runtime.Serialization.DataMember(Name:="ThirdPartyDesigneeProofOfMail", EmitDefaultValue:=False)>
	Protected m_ThirdPartyDesigneeProofOfMail As Boolean

	''' <summary>
	''' create_elios_on_ai_delete maps to CreateEliosOnAIDelete and is set on its own, with no link
	''' to EliosAdditionalInterestCopy.
	''' </summary>
	<DataField("create_elios_on_ai_delete")>
	<System.Runtime.Serialization.DataMember(Name:="CreateEliosOnAIDelete", EmitDefaultValue:=False)>
	Protected m_CreateEliosOnAIDelete As Boolean

	<DataField("can_email")>
	<System.Runtime.Serialization.DataMember(Name:="CanEmail", EmitDefaultValue:=False)>
	Protected m_CanEmail As Boolean

	''' <summary>
	''' The column is formversion_group, and the property name adds the Id suffix.
	''' </summary>
	<DataField("formversion_group")>
	<System.Runtime.Serialization.DataMember(Name:="FormVersionGroupId", EmitDefaultValue:=False)>
	Protected m_FormVersionGroupId As Integer

	<DataField("print_thirdparty_copy")>
	<System.Runtime.Serialization.DataMember(Name:="PrintThirdPartyCopy", EmitDefaultValue:=False)>
	Protected m_PrintThirdPartyCopy As Boolean

	''' <summary>
	''' The three e-signature flags below are independent columns. IsESignInsured2 is a separate
	''' flag, not an index into IsESignInsured.
	''' </summary>
	<DataField("is_esign_agent")>
	<System.Runtime.Serialization.DataMember(Name:="IsESignAgent", EmitDefaultValue:=False)>
	Protected m_IsESignAgent As Boolean

	<DataField("is_esign_insured")>
	<System.Runtime.Serialization.DataMember(Name:="IsESignInsured", EmitDefaultValue:=False)>
	Protected m_IsESignInsured As Boolean

	<DataField("is_esign_insured2")>
	<System.Runtime.Serialization.DataMember(Name:="IsESignInsured2", EmitDefaultValue:=False)>
	Protected m_IsESignInsured2 As Boolean

	''' <summary>
	''' This field and FormNumber below are the only values GetDescription combines, so changing
	''' either changes that text.
	''' </summary>
	<DataField("form_description")>
	<System.Runtime.Serialization.DataMember(Name:="FormDescription", EmitDefaultValue:=False)>
	Protected m_FormDescription As String

	''' <summary>
	''' GetDescription shows this value in parentheses, so "CD 200" with no description set gives
	''' "(CD 200) - ".
	''' </summary>
	<DataField("form_number")>
	<System.Runtime.Serialization.DataMember(Name:="FormNumber", EmitDefaultValue:=False)>
	Protected m_FormNumber As String

	''' <summary>
	''' The original and previous id/number pairs are separate fields. Nothing in this class keeps
	''' an id in step with its number, so callers must set both.
	''' </summary>
	<DataField("original_formversion_id")>
	<System.Runtime.Serialization.DataMember(Name:="OriginalFormVersionId", EmitDefaultValue:=False)>
	Protected m_OriginalFormVersionId As Integer

	''' <summary>
	''' This number pairs with OriginalFormVersionId above and follows the note on that field.
	''' </summary>
	<DataField("original_formversion_num")>
	<System.Runtime.Serialization.DataMember(Name:="OriginalFormVersionNum", EmitDefaultValue:=False)>
	Protected m_OriginalFormVersionNum As Integer

	''' <summary>
	''' PreviousFormVersionId and PreviousFormVersionNum form the second id/number pair under the
	''' same rule.
	''' </summary>
	<DataField("previous_formversion_id")>
	<System.Runtime.Serialization.DataMember(Name:="PreviousFormVersionId", EmitDefaultValue:=False)>
	Protected m_PreviousFormVersionId As Integer

	<DataField("previous_formversion_num")>
	<System.Runtime.Serialization.DataMember(Name:="PreviousFormVersionNum", EmitDefaultValue:=False)>
	Protected m_PreviousFormVersionNum As Integer

	<DataField("reprint_policy_package_form")>
	<System.Runtime.Serialization.DataMember(Name:="ReprintPolicyPackageForm", EmitDefaultValue:=False)>
	Protected m_ReprintPolicyPackageForm As Boolean

	''' <summary>
	''' Only SetAttachRulesId writes this field, always together with AttachRulesWorkspaceId, and
	''' its property has no setter.
	''' </summary>
	<DataField("attach_rules_id")>
	<System.Runtime.Serialization.DataMember(Name:="AttachRulesId", EmitDefaultValue:=False)>
	Protected m_AttachRulesId As Integer

	''' <summary>
	''' The column ends in _key, but the member is exposed as AttachRulesWorkspaceId. Renaming
	''' either side changes the database mapping or the wire contract.
	''' </summary>
	<DataField("attach_rulesversionworkspace_key")>
	<System.Runtime.Serialization.DataMember(Name:="AttachRulesWorkspaceId", EmitDefaultValue:=False)>
	Protected m_AttachRulesWorkspaceId As Integer

	''' <summary>
	''' Only SetSuppressRulesId writes this field, in step with SuppressRulesWorkspaceId below.
	''' </summary>
	<DataField("suppress_rules_id")>
	<System.Runtime.Serialization.DataMember(Name:="SuppressRulesId", EmitDefaultValue:=False)>
	Protected m_SuppressRulesId As Integer

	''' <summary>
	''' As with the attach key, the column ends in _key while the wire name ends in Id.
	''' </summary>
	<DataField("suppress_rulesversionworkspace_key")>
	<System.Runtime.Serialization.DataMember(Name:="SuppressRulesWorkspaceId", EmitDefaultValue:=False)>
	Protected m_SuppressRulesWorkspaceId As Integer

	<DataField("print_additionalpolicyholder_copy")>
	<System.Runtime.Serialization.DataMember(Name:="PrintAdditionalPolicyholderCopy", EmitDefaultValue:=False)>
	Protected m_PrintAdditionalPolicyholderCopy As Boolean

	''' <summary>
	''' The field is typed as the ClaimFormLevel enum. Its zero value is left out when serialized,
	''' like the integer ids.
	''' </summary>
	<DataField("claimformlevel_id")>
	<System.Runtime.Serialization.DataMember(Name:="ClaimFormLevelId", EmitDefaultValue:=False)>
	Protected m_ClaimFormLevelId As ClaimFormLevel

	''' <summary>
	''' FormOrder is a Byte, so it only holds 0 through 255. Assigning a larger Integer from calling
	''' code throws an overflow exception at the conversion.
	''' </summary>
	<DataField("form_order")>
	<System.Runtime.Serialization.DataMember(Name:="FormOrder", EmitDefaultValue:=False)>
	Protected m_FormOrder As Byte

	<DataField("require_esign_agent_signer_selection")>
	<System.Runtime.Serialization.DataMember(Name:="RequireEsignAgentSignerSelection", EmitDefaultValue:=False)>
	Protected m_RequireEsignAgentSignerSelection As Boolean

	''' <summary>
	''' This is the last member with a DataField. The two string members after it have no column.
	''' </summary>
	<DataField("include_with_xactware_import_assignment")>
	<System.Runtime.Serialization.DataMember(Name:="IncludeWithXactwareImportAssignment", EmitDefaultValue:=False)>
	Protected m_IncludeWithXactwareImportAssignment As Boolean

	''' <summary>
	''' This member has no DataField, so it is not mapped to a column. It only travels with the
	''' serialized object.
	''' </summary>
	<System.Runtime.Serialization.DataMember(Name:="RulesCheckedOutTo", EmitDefaultValue:=False)>
	Protected m_RulesCheckedOutTo As String

	''' <summary>
	''' Like RulesCheckedOutTo, this is not mapped to a column and is only carried in the serialized
	''' form.
	''' </summary>
	<System.Runtime.Serialization.DataMember(Name:="AddlInfoCheckedOutTo", EmitDefaultValue:=False)>
	Protected m_AddlInfoCheckedOutTo As String

	' Keeping old logic. It seems that when nothing is set for Companyid, stateid and LobId,
	' then it is suppose to be 0 and not -1 unless it is explicitly set with -1.
	Public Sub New()
		' DataContractSerializer does not run this constructor when it deserializes. A received
		' instance whose EditionVersion or NotificationMessage was left out keeps Nothing, not
		' String.Empty.
		MyBase.New()
		' These three zeros equal an Integer's starting value, so a new instance serializes
		' without CompanyId, StateId or LobId. Once a caller sets one of them, for example to -1,
		' it is emitted.
		m_CompanyId = 0
		m_StateId = 0
		m_LobId = 0
		' These two strings start empty rather than Nothing, so they are emitted on serialization.
		' The other string fields start as Nothing and are left out until set.
		m_EditionVersion = String.Empty
		m_NotificationMessage = String.Empty
	End Sub
#End Region

#Region "Public Properties"
	''' <summary>
	''' This is an alias for FormVersionId. Setting it goes through the FormVersionId setter, so it
	''' takes the same SetFieldValue path.
	''' </summary>
	Public Overrides Property ComponentId() As Integer
		Get
			' The getter reads through the FormVersionId property. For example, setting
			' ComponentId to 42 makes FormVersionId return 42, and the reverse also holds.
			Return FormVersionId
		End Get
		Set(value As Integer)
			FormVersionId = value
		End Set
	End Property

	''' <summary>
	''' This is an alias for FormVersionNum, which maps to the checkin_num column.
	''' </summary>
	Public Overrides Property CheckInNum() As Integer
		Get
			' Setting CheckInNum to 3 and then reading FormVersionNum returns 3, because both
			' names pass through the same setter and field.
			Return FormVersionNum
		End Get
		Set(value As Integer)
			FormVersionNum = value
		End Set
	End Property

	''' <summary>
	''' This is the value behind the ComponentId override, so code working at the ComponentBase
	''' level reads and writes it through that name.
	''' </summary>
	Public Property FormVersionId() As Integer
		Get
			Return m_FormVersionId
		End Get
		Set(value As Integer)
			' In every setter that calls SetFieldValue, the arguments are the field, the new
			' value, the property's own name and True. When renaming a property, keep its name
			' string in step.
			SetFieldValue(m_FormVersionId, value, "FormVersionId", True)
		End Set
	End Property

	Public Property FormId() As Integer
		Get
			Return m_FormId
		End Get
		Set(value As Integer)
			SetFieldValue(m_FormId, value, "FormId", True)
		End Set
	End Property

	Public Property CompanyStateLobId() As Integer
		Get
			Return m_CompanyStateLobId
		End Get
		Set(value As Integer)
			SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
		End Set
	End Property

	Public Property CompanyId() As Integer
		Get
			Return m_CompanyId
		End Get
		Set(value As Integer)
			' Setting -1 stores -1, which, unlike the constructor's 0, is emitted when serialized.
			SetFieldValue(m_CompanyId, value, "CompanyId", True)
		End Set
	End Property

	Public Property StateId() As Integer
		Get
			Return m_StateId
		End Get
		Set(value As Integer)
			SetFieldValue(m_StateId, value, "StateId", True)
		End Set
	End Property

	Public Property LobId() As Integer
		Get
			Return m_LobId
		End Get
		Set(value As Integer)
			SetFieldValue(m_LobId, value, "LobId", True)
		End Set
	End Property

	Public Property FormVersionNum() As Integer
		Get
			Return m_FormVersionNum
		End Get
		Set(value As Integer)
			' This setter is reached both directly and from the CheckInNum setter, so
			' SetFieldValue receives the name "FormVersionNum" in either case.
			SetFieldValue(m_FormVersionNum, value, "FormVersionNum", True)
		End Set
	End Property

	Public Property FormVersionMetadataKey() As Integer
		Get
			Return m_FormVersionMetadataKey
		End Get
		Set(value As Integer)
			SetFieldValue(m_FormVersionMetadataKey, value, "FormVersionMetadataKey", True)
		End Set
	End Property

	Public Property FormVersionKey() As Integer
		Get
			Return m_FormVersionKey
		End Get
		Set(value As Integer)
			SetFieldValue(m_FormVersionKey, value, "FormVersionKey", True)
		End Set
	End Property

	Public Property EditionDate() As InsDateTime
		Get
			Return m_EditionDate
		End Get
		Set(value As InsDateTime)
			' The InsDateTime value goes to SetFieldValue as given, and this setter does no date
			' check of its own.
			SetFieldValue(m_EditionDate, value, "EditionDate", True)
		End Set
	End Property

	Public Property NewEffectiveDate() As InsDateTime
		Get
			Return m_NewEffectiveDate
		End Get
		Set(value As InsDateTime)
			SetFieldValue(m_NewEffectiveDate, value, "NewEffectiveDate", True)
		End Set
	End Property

	Public Property NewExpirationDate() As InsDateTime
		Get
			Return m_NewExpirationDate
		End Get
		Set(value As InsDateTime)
			SetFieldValue(m_NewExpirationDate, value, "NewExpirationDate", True)
		End Set
	End Property

	Public Property RenewalEffectiveDate() As InsDateTime
		Get
			Return m_RenewalEffectiveDate
		End Get
		Set(value As InsDateTime)
			SetFieldValue(m_RenewalEffectiveDate, value, "RenewalEffectiveDate", True)
		End Set
	End Property

	Public Property RenewalExpirationDate() As InsDateTime
		Get
			Return m_RenewalExpirationDate
		End Get
		Set(value As InsDateTime)
			SetFieldValue(m_RenewalExpirationDate, value, "RenewalExpirationDate", True)
		End Set
	End Property

	Public Property ManualForm() As Boolean
		Get
			Return m_ManualForm
		End Get
		Set(value As Boolean)
			SetFieldValue(m_ManualForm, value, "ManualForm", True)
		End Set
	End Property

	Public Property PrintForm() As Boolean
		Get
			Return m_PrintForm
		End Get
		Set(value As Boolean)
			SetFieldValue(m_PrintForm, value, "PrintForm", True)
		End Set
	End Property

	Public Property EditionVersion() As String
		Get
			Return m_EditionVersion
		End Get
		Set(value As String)
			' Assigning Nothing here replaces the constructor's empty string, and from then on the
			' value is left out of serialization.
			SetFieldValue(m_EditionVersion, value, "EditionVersion", True)
		End Set
	End Property

	Public Property IsEligibleForNotification() As Boolean
		Get
			Return m_IsEligibleForNotification
		End Get
		Set(value As Boolean)
			SetFieldValue(m_IsEligibleForNotification, value, "IsEligibleForNotification", True)
		End Set
	End Property

	Public Property NotificationMessage() As String
		Get
			Return m_NotificationMessage
		End Get
		Set(value As String)
			' As with EditionVersion, Nothing and String.Empty serialize differently: Nothing is
			' omitted and the empty string is sent.
			SetFieldValue(m_NotificationMessage, value, "NotificationMessage", True)
		End Set
	End Property

	Public Property PrintFormTypeId() As Integer
		Get
			Return m_PrintFormTypeId
		End Get
		Set(value As Integer)
			SetFieldValue(m_PrintFormTypeId, value, "PrintFormTypeId", True)
		End Set
	End Property

	Public Property PrintAdditionalInterestCopy() As Boolean
		Get
			Return m_PrintAdditionalInterestCopy
		End Get
		Set(value As Boolean)
			SetFieldValue(m_PrintAdditionalInterestCopy, value, "PrintAdditionalInterestCopy", True)
		End Set
	End Property

	Public Property PrintAgencyCopy() As Boolean
		Get
			Return m_PrintAgencyCopy
		End Get
		Set(value As Boolean)
			SetFieldValue(m_PrintAgencyCopy, value, "PrintAgencyCopy", True)
		End Set
	End Property

	Public Property PrintInsuredCopy() As Boolean
		Get
			Return m_PrintInsuredCopy
		End Get
		Set(value As Boolean)
			SetFieldValue(m_PrintInsuredCopy, value, "PrintInsuredCopy", True)
		End Set
	End Property

	Public Property PrintHomeOfficeCopy() As Boolean
		Get
			Return m_PrintHomeOfficeCopy
		End Get
		Set(value As Boolean)
			SetFieldValue(m_PrintHomeOfficeCopy, value, "PrintHomeOfficeCopy", True)
		End Set
	End Property

	Public Property PrintSpecialPayorCopy() As Boolean
		Get
			Return m_PrintSpecialPayorCopy
		End Get
		Set(value As Boolean)
			SetFieldValue(m_PrintSpecialPayorCopy, value, "PrintSpecialPayorCopy", True)
		End Set
	End Property

	Public Property PrintOnce() As Boolean
		Get
			Return m_PrintOnce
		End Get
		Set(value As Boolean)
			SetFieldValue(m_PrintOnce, value, "PrintOnce", True)
		End Set
	End Property

	Public Property PrintTypeId() As Integer
		Get
			Return m_PrintTypeId
		End Get
		Set(value As Integer)
			SetFieldValue(m_PrintTypeId, value, "PrintTypeId", True)
		End Set
	End Property

	Public Property ExcludeFromDisplay() As Boolean
		Get
			Return m_ExcludeFromDisplay
		End Get
		Set(value As Boolean)
			SetFieldValue(m_ExcludeFromDisplay, value, "ExcludeFromDisplay", True)
		End Set
	End Property

	Public Property NewFormVersionId() As Integer
		Get
			Return m_NewFormVersionId
		End Get
		Set(value As Integer)
			' The value is stored as given, and setting it equal to FormVersionId is not rejected
			' here.
			SetFieldValue(m_NewFormVersionId, value, "NewFormVersionId", True)
		End Set
	End Property

	Public Property PrintOncePerPackage() As Boolean
		Get
			Return m_PrintOncePerPackage
		End Get
		Set(value As Boolean)
			SetFieldValue(m_PrintOncePerPackage, value, "PrintOncePerPackage", True)
		End Set
	End Property

	Public Property AgencyPrintDependent() As Boolean
		Get
			Return m_AgencyPrintDependent
		End Get
		Set(value As Boolean)
			SetFieldValue(m_AgencyPrintDependent, value, "AgencyPrintDependent", True)
		End Set
	End Property

	Public Property PrintClaimantCopy() As Boolean
		Get
			Return m_PrintClaimantCopy
		End Get
		Set(value As Boolean)
			SetFieldValue(m_PrintClaimantCopy, value, "PrintClaimantCopy", True)
		End Set
	End Property

	Public Property EliosAdditionalInterestCopy() As Boolean
		Get
			Return m_EliosAdditionalInterestCopy
		End Get
		Set(value As Boolean)
			SetFieldValue(m_EliosAdditionalInterestCopy, value, "EliosAdditionalInterestCopy", True)
		End Set
	End Property

	Public Property FormCategoryTypeId() As Integer
		Get
			Return m_FormCategoryTypeId
		End Get
		Set(value As Integer)
			SetFieldValue(m_FormCategoryTypeId, value, "FormCategoryTypeId", True)
		End Set
	End Property

	Public Property EdocsTypeId() As Integer
		Get
			Return m_EdocsTypeId
		End Get
		Set(value As Integer)
			SetFieldValue(m_EdocsTypeId, value, "EdocsTypeId", True)
		End Set
	End Property

	Public Property OneTimeNotificationFormTypeId() As Integer
		Get
			Return m_OneTimeNotificationFormTypeId
		End Get
		Set(value As Integer)
			SetFieldValue(m_OneTimeNotificationFormTypeId, value, "OneTimeNotificationFormTypeId", True)
		End Set
	End Property

	Public Property PrintBillToCopy() As Boolean
		Get
			Return m_PrintBillToCopy
		End Get
		Set(value As Boolean)
			SetFieldValue(m_PrintBillToCopy, value, "PrintBillToCopy", True)
		End Set
	End Property

	Public Property MultiYearFormTypeId() As Integer
		Get
			Return m_MultiYearFormTypeId
		End Get
		Set(value As Integer)
			SetFieldValue(m_MultiYearFormTypeId, value, "MultiYearFormTypeId", True)
		End Set
	End Property

	Public Property PrintLocationInsuredAgency() As Boolean
		Get
			Return m_PrintLocationInsuredAgency
		End Get
		Set(value As Boolean)
			SetFieldValue(m_PrintLocationInsuredAgency, value, "PrintLocationInsuredAgency", True)
		End Set
	End Property

	Public Property PrintLocationInsuredHome() As Boolean
		Get
			Return m_PrintLocationInsuredHome
		End Get
		Set(value As Boolean)
			SetFieldValue(m_PrintLocationInsuredHome, value, "PrintLocationInsuredHome", True)
		End Set
	End Property

	Public Property IsClaimForm() As Boolean
		Get
			Return m_IsClaimForm
		End Get
		Set(value As Boolean)
			SetFieldValue(m_IsClaimForm, value, "IsClaimForm", True)
		End Set
	End Property

	Public Property IsBillingForm() As Boolean
		Get
			Return m_IsBillingForm
		End Get
		Set(value As Boolean)
			SetFieldValue(m_IsBillingForm, value, "IsBillingForm", True)
		End Set
	End Property

	Public Property IsCreateBill() As Boolean
		Get
			Return m_IsCreateBill
		End Get
		Set(value As Boolean)
			SetFieldValue(m_IsCreateBill, value, "IsCreateBill", True)
		End Set
	End Property

	Public Property InsuredProofOfMail() As Boolean
		Get
			Return m_InsuredProofOfMail
		End Get
		Set(value As Boolean)
			SetFieldValue(m_InsuredProofOfMail, value, "InsuredProofOfMail", True)
		End Set
	End Property

	Public Property AIProofOfMail() As Boolean
		Get
			Return m_AIProofOfMail
		End Get
		Set(value As Boolean)
			SetFieldValue(m_AIProofOfMail, value, "AIProofOfMail", True)
		End Set
	End Property

	Public Property ThirdPartyDesigneeProofOfMail() As Boolean
		Get
			Return m_ThirdPartyDesigneeProofOfMail
		End Get
		Set(value As Boolean)
			SetFieldValue(m_ThirdPartyDesigneeProofOfMail, value, "ThirdPartyDesigneeProofOfMail", True)
		End Set
	End Property

	Public Property CreateEliosOnAIDelete() As Boolean
		Get
			Return m_CreateEliosOnAIDelete
		End Get
		Set(value As Boolean)
			SetFieldValue(m_CreateEliosOnAIDelete, value, "CreateEliosOnAIDelete", True)
		End Set
	End Property

	Public Property CanEmail() As Boolean
		Get
			Return m_CanEmail
		End Get
		Set(value As Boolean)
			SetFieldValue(m_CanEmail, value, "CanEmail", True)
		End Set
	End Property

	Public Property FormVersionGroupId() As Integer
		Get
			Return m_FormVersionGroupId
		End Get
		Set(value As Integer)
			SetFieldValue(m_FormVersionGroupId, value, "FormVersionGroupId", True)
		End Set
	End Property

	Public Property PrintThirdPartyCopy() As Boolean
		Get
			Return m_PrintThirdPartyCopy
		End Get
		Set(value As Boolean)
			SetFieldValue(m_PrintThirdPartyCopy, value, "PrintThirdPartyCopy", True)
		End Set
	End Property

	Public Property IsESignAgent() As Boolean
		Get
			Return m_IsESignAgent
		End Get
		Set(value As Boolean)
			SetFieldValue(m_IsESignAgent, value, "IsESignAgent", True)
		End Set
	End Property

	Public Property IsESignInsured() As Boolean
		Get
			Return m_IsESignInsured
		End Get
		Set(value As Boolean)
			SetFieldValue(m_IsESignInsured, value, "IsESignInsured", True)
		End Set
	End Property

	Public Property IsESignInsured2() As Boolean
		Get
			Return m_IsESignInsured2
		End Get
		Set(value As Boolean)
			SetFieldValue(m_IsESignInsured2, value, "IsESignInsured2", True)
		End Set
	End Property

	''' <summary>
	''' GetDescription reads this property and FormNumber. Their setters skip SetFieldValue, so
	''' whatever that helper does on a change does not happen for these two.
	''' </summary>
	Public Property FormDescription() As String
		Get
			Return m_FormDescription
		End Get
		Set(value As String)
			' Unlike most setters here, this one assigns the field directly without calling
			' SetFieldValue.
			m_FormDescription = value
		End Set
	End Property

	''' <summary>
	''' This is the second value that GetDescription reads. A Nothing here appears as empty
	''' parentheses in that text.
	''' </summary>
	Public Property FormNumber() As String
		Get
			Return m_FormNumber
		End Get
		Set(value As String)
			' This setter also assigns directly and does not call SetFieldValue.
			m_FormNumber = value
		End Set
	End Property

	Public Property OriginalFormVersionId() As Integer
		Get
			Return m_OriginalFormVersionId
		End Get
		Set(value As Integer)
			SetFieldValue(m_OriginalFormVersionId, value, "OriginalFormVersionId", True)
		End Set
	End Property

	Public Property OriginalFormVersionNum() As Integer
		Get
			Return m_OriginalFormVersionNum
		End Get
		Set(value As Integer)
			SetFieldValue(m_OriginalFormVersionNum, value, "OriginalFormVersionNum", True)
		End Set
	End Property

	Public Property PreviousFormVersionId() As Integer
		Get
			Return m_PreviousFormVersionId
		End Get
		Set(value As Integer)
			SetFieldValue(m_PreviousFormVersionId, value, "PreviousFormVersionId", True)
		End Set
	End Property

	Public Property PreviousFormVersionNum() As Integer
		Get
			Return m_PreviousFormVersionNum
		End Get
		Set(value As Integer)
			SetFieldValue(m_PreviousFormVersionNum, value, "PreviousFormVersionNum", True)
		End Set
	End Property

	Public Property ReprintPolicyPackageForm() As Boolean
		Get
			Return m_ReprintPolicyPackageForm
		End Get
		Set(value As Boolean)
			SetFieldValue(m_ReprintPolicyPackageForm, value, "ReprintPolicyPackageForm", True)
		End Set
	End Property

	''' <summary>
	''' The rule ids and workspace keys are read-only from outside. They change only in pairs
	''' through SetAttachRulesId and SetSuppressRulesId, so an id is never replaced without its
	''' workspace key.
	''' </summary>
	Public Overridable ReadOnly Property AttachRulesId() As Integer
		Get
			' Because this getter is Overridable, a derived class may report a different id than
			' the one stored by SetAttachRulesId.
			Return m_AttachRulesId
		End Get
	End Property

	''' <summary>
	''' Sets the attach rule id and its workspace key together. It writes the fields directly and
	''' does not call SetFieldValue.
	''' </summary>
	Protected Sub SetAttachRulesId(attachRulesId As Integer, attachRulesWorkspaceId As Integer)
		' Both writes happen with no check. SetAttachRulesId(0, 0) clears the pair, and both
		' values then drop out of serialization.
		m_AttachRulesId = attachRulesId
		m_AttachRulesWorkspaceId = attachRulesWorkspaceId
	End Sub

	''' <summary>
	''' Sets the suppress rule id and its workspace key together. Like SetAttachRulesId, it writes
	''' the fields directly and does not call SetFieldValue.
	''' </summary>
	Protected Sub SetSuppressRulesId(suppressRulesId As Integer, suppressRulesWorkspaceId As Integer)
		' This uses the same pairing as SetAttachRulesId. SetSuppressRulesId(5, 9) gives
		' SuppressRulesId 5 and SuppressRulesWorkspaceId 9, unless a derived class overrides those
		' getters.
		m_SuppressRulesId = suppressRulesId
		m_SuppressRulesWorkspaceId = suppressRulesWorkspaceId
	End Sub

	''' <summary>
	''' This is Overridable, so a derived class can report a different value than the stored field.
	''' </summary>
	Public Overridable ReadOnly Property AttachRulesWorkspaceId() As Integer
		Get
			Return m_AttachRulesWorkspaceId
		End Get
	End Property

	Public Overridable ReadOnly Property SuppressRulesId() As Integer
		Get
			Return m_SuppressRulesId
		End Get
	End Property

	Public Overridable ReadOnly Property SuppressRulesWorkspaceId() As Integer
		Get
			' This getter is Overridable like the other three rule getters, so all four can be
			' replaced together in a derived class.
			Return m_SuppressRulesWorkspaceId
		End Get
	End Property

	Public Property PrintAdditionalPolicyholderCopy() As Boolean
		Get
			Return m_PrintAdditionalPolicyholderCopy
		End Get
		Set(value As Boolean)
			SetFieldValue(m_PrintAdditionalPolicyholderCopy, value, "PrintAdditionalPolicyholderCopy", True)
		End Set
	End Property

	Public Property ClaimFormLevelId() As ClaimFormLevel
		Get
			Return m_ClaimFormLevelId
		End Get
		Set(value As ClaimFormLevel)
			' The enum value goes to SetFieldValue. An Integer from elsewhere must be cast to
			' ClaimFormLevel first, and in Visual Basic that cast does not check that the number
			' is a defined member.
			SetFieldValue(m_ClaimFormLevelId, value, "ClaimFormLevelId", True)
		End Set
	End Property

	Public Property FormOrder() As Byte
		Get
			' FormOrder is the only Byte member. Reading it into an Integer widens without loss,
			' but writing an Integer back needs a narrowing conversion.
			Return m_FormOrder
		End Get
		Set(value As Byte)
			' This setter assigns directly and does not call SetFieldValue.
			m_FormOrder = value
		End Set
	End Property

	''' <summary>
	''' No code here ties this flag to IsESignAgent, so each must be set on its own.
	''' </summary>
	Public Property RequireEsignAgentSignerSelection() As Boolean
		Get
			Return m_RequireEsignAgentSignerSelection
		End Get
		Set(value As Boolean)
			' This setter and the three after it call SetFieldValue2 instead of SetFieldValue.
			SetFieldValue2(m_RequireEsignAgentSignerSelection, value, "RequireEsignAgentSignerSelection", True)
		End Set
	End Property

	Public Property IncludeWithXactwareImportAssignment() As Boolean
		Get
			Return m_IncludeWithXactwareImportAssignment
		End Get
		Set(value As Boolean)
			SetFieldValue2(m_IncludeWithXactwareImportAssignment, value, "IncludeWithXactwareImportAssignment", True)
		End Set
	End Property

	''' <summary>
	''' This member has no column, yet its setter goes through SetFieldValue2 just like the two
	''' mapped flags above.
	''' </summary>
	Public Property RulesCheckedOutTo() As String
		Get
			Return m_RulesCheckedOutTo
		End Get
		Set(value As String)
			SetFieldValue2(m_RulesCheckedOutTo, value, "RulesCheckedOutTo", True)
		End Set
	End Property

	Public Property AddlInfoCheckedOutTo() As String
		Get
			Return m_AddlInfoCheckedOutTo
		End Get
		Set(value As String)
			' Like RulesCheckedOutTo, this holds Nothing until set and is omitted from
			' serialization while Nothing.
			SetFieldValue2(m_AddlInfoCheckedOutTo, value, "AddlInfoCheckedOutTo", True)
		End Set
	End Property
#End Region

#Region "Public Overrides"
	''' <summary>
	''' Builds the number and description, for example "AB 100" and "Sample Form" give "(AB 100) -
	''' Sample Form". Both fields start as Nothing, and interpolation writes Nothing as empty, so an
	''' unset object gives "() - ".
	''' </summary>
	Public Overrides Function GetDescription() As String
		' Only the number and description appear in the result. Ids, version numbers and dates
		' play no part, so two versions of the same form produce the same text.
		Return $"({FormNumber}) - {FormDescription}"
	End Function

#End Region
End Class
End Namespace
