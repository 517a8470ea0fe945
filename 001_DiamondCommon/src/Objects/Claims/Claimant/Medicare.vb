Imports Diamond.Common.Attributes
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace Objects.Claims.Claimant

    ''' <summary>
    ''' The DataTable attribute ties this class to the ClaimantMedicareInfo table, with
    ''' claimcontrol_id and claimant_num as its key columns. One row is held per pair of those
    ''' values. Clients match on the contract name ClaimantMedicareInfo and the namespace, not on
    ''' the class name Medicare. Renaming the class leaves the message unchanged, but changing
    ''' either string breaks existing callers.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", name:="ClaimantMedicareInfo"), DataTable("connection_company", "ClaimantMedicareInfo", "", New String() {"claimcontrol_id", "claimant_num"})> Public Class Medicare
        Inherits InsObject


#Region "Declarations"

        ''' <summary>
        ''' Every member has EmitDefaultValue:=False. A value of 0, False or 0D is left out of the
        ''' message and comes back as the same 0 or False, because that is the field's default.
        ''' Strings and dates only get this effect through the serialization hooks at the end of the
        ''' class.
        ''' </summary>
        <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' Together with the claim control id this forms the key pair, declared in the same order
        ''' as the key columns in the DataTable attribute. Because a 0 is left out of the message, a
        ''' receiver cannot tell a claimant number of 0 from one that was never assigned.
        ''' </summary>
        <DataField("claimant_num"), DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Protected m_ClaimantNum As Integer
        ''' <summary>
        ''' This member has no DataField, so it travels between services but is not mapped to a
        ''' column of the table. The same holds for the Original* members, the ClaimEntity members,
        ''' the two coverage strings and the two Has*MedicareCoverageType flags.
        ''' </summary>
        <DataMember(Name:="ClaimReportedDate", EmitDefaultValue:=False)> Protected m_ClaimReportedDate As InsDateTime
        ''' <summary>
        ''' Only the current incident date has a column. Nothing in this class copies it into
        ''' OriginalCMSIncidentDate on the next line, so the original holds only what a caller
        ''' assigns to it.
        ''' </summary>
        <DataField("cms_incident_date"), DataMember(Name:="CMSIncidentDate", EmitDefaultValue:=False)> Protected m_CMSIncidentDate As InsDateTime
        ''' <summary>
        ''' This date is outside the serialization hooks and is written in whatever state it holds.
        ''' CMSIncidentDate above is switched to its Nothing state when empty, so the current date
        ''' and its original are treated differently in transit.
        ''' </summary>
        <DataMember(Name:="OriginalCMSIncidentDate", EmitDefaultValue:=False)> Protected m_OriginalCMSIncidentDate As InsDateTime
        ''' <summary>
        ''' A False value and an omitted element both come back as False, so this flag has two
        ''' states only. The YesNoId integers further down can hold more than two values.
        ''' </summary>
        <DataField("federal_tort_claim"), DataMember(Name:="FederalTortClaim", EmitDefaultValue:=False)> Protected m_FederalTortClaim As Boolean
        ''' <summary>
        ''' The venue state id has a column, while OriginalVenueStateId on the next line does not.
        ''' The class keeps the two apart and never compares them.
        ''' </summary>
        <DataField("venue_state_id"), DataMember(Name:="VenueStateId", EmitDefaultValue:=False)> Protected m_VenueStateId As Integer
        ''' <summary>
        ''' The original venue id is a plain integer with no hook handling. It is written and read
        ''' exactly as stored, apart from a 0 being left out.
        ''' </summary>
        <DataMember(Name:="OriginalVenueStateId", EmitDefaultValue:=False)> Protected m_OriginalVenueStateId As Integer
        ''' <summary>
        ''' SelfInsuredYesNoId, ORMIndicatorYesNoId and OriginalORMIndicatorYesNoId are integer ids,
        ''' not Booleans. A 0 is left out of the message like any other integer here.
        ''' </summary>
        <DataField("self_insured_yesno_id"), DataMember(Name:="SelfInsuredYesNoId", EmitDefaultValue:=False)> Protected m_SelfInsuredYesNoId As Integer
        ''' <summary>
        ''' This type id is stored independently of SelfInsuredYesNoId above. No code here clears it
        ''' or the two self-insured names when the yes/no id changes, so older values stay until a
        ''' caller resets them.
        ''' </summary>
        <DataField("medicareselfinsuredtype_id"), DataMember(Name:="MedicareSelfInsuredTypeId", EmitDefaultValue:=False)> Protected m_MedicareSelfInsuredTypeId As Integer
        ''' <summary>
        ''' This starts as String.Empty rather than Nothing, so callers can compare or take its
        ''' Length without a null test. Outside the moment of writing, the hooks keep it non-Nothing
        ''' on both sides, unless a caller assigns Nothing through the setter.
        ''' </summary>
        <DataField("self_insured_doing_business_as"), DataMember(Name:="SelfInsuredDBA", EmitDefaultValue:=False)> Protected m_SelfInsuredDBA As String = String.Empty
        ''' <summary>
        ''' The legal name is handled exactly like the DBA above. It appears in all three hook
        ''' lists, so a whitespace-only name is dropped from the message and read back as
        ''' String.Empty.
        ''' </summary>
        <DataField("self_insured_legal_name"), DataMember(Name:="SelfInsuredLegalName", EmitDefaultValue:=False)> Protected m_SelfInsuredLegalName As String = String.Empty
        ''' <summary>
        ''' The plan insurance type has a column, and its Original copy on the next line does not.
        ''' Both are sent as plain integers, with no hook handling.
        ''' </summary>
        <DataField("medicareplaninsurancetype_id"), DataMember(Name:="MedicarePlanInsuranceTypeId", EmitDefaultValue:=False)> Protected m_MedicarePlanInsuranceTypeId As Integer
        ''' <summary>
        ''' Nothing in this class updates the original plan type when MedicarePlanInsuranceTypeId
        ''' changes. The two hold independent values set by callers.
        ''' </summary>
        <DataMember(Name:="OriginalMedicarePlanInsuranceTypeId", EmitDefaultValue:=False)> Protected m_OriginalMedicarePlanInsuranceTypeId As Integer
        ''' <summary>
        ''' Decimal amounts get no special handling in the hooks. Only the strings and dates listed
        ''' there do, so a limit is written exactly as stored.
        ''' </summary>
        <DataField("nofault_limit_amount"), DataMember(Name:="NoFaultLimitAmount", EmitDefaultValue:=False)> Protected m_NoFaultLimitAmount As Decimal
        <DataField("is_nofault_limit_amount_unlimited"), DataMember(Name:="IsNoFaultLimitAmountUnlimited", EmitDefaultValue:=False)> Protected m_IsNoFaultLimitAmountUnlimited As Boolean
        ''' <summary>
        ''' The original limit is unmapped and unhooked, and it is written as stored. No code
        ''' compares it with NoFaultLimitAmount.
        ''' </summary>
        <DataMember(Name:="OriginalNoFaultLimitAmount", EmitDefaultValue:=False)> Protected m_OriginalNoFaultLimitAmount As Decimal
        ''' <summary>
        ''' This exhaust date is one of the fourteen dates in the hook lists, so an empty value is
        ''' left out of the message. OriginalNoFaultExhaustDate on the next line is not in those
        ''' lists, and an empty original is written out.
        ''' </summary>
        <DataField("nofault_exhaust_date"), DataMember(Name:="NoFaultExhaustDate", EmitDefaultValue:=False)> Protected m_NoFaultExhaustDate As InsDateTime
        ''' <summary>
        ''' Because this original date is not in OnDeserializedMethod, a receiver gets no empty-date
        ''' restore for it. It keeps whatever state the serializer leaves.
        ''' </summary>
        <DataMember(Name:="OriginalNoFaultExhaustDate", EmitDefaultValue:=False)> Protected m_OriginalNoFaultExhaustDate As InsDateTime
        ''' <summary>
        ''' This representative type for the insured is stored apart from InsuredRepFirmName and
        ''' from InjuredPartyRepresentative. The class does not link these three members.
        ''' </summary>
        <DataField("insured_medicarerepresentativetype_id"), DataMember(Name:="InsuredMedicareRepresentativeTypeId", EmitDefaultValue:=False)> Protected m_InsuredMedicareRepresentativeTypeId As Integer
        ''' <summary>
        ''' The current ORM indicator id has a column. OriginalORMIndicatorYesNoId below matches it
        ''' only when a caller sets both.
        ''' </summary>
        <DataField("orm_indicator_yesno_id"), DataMember(Name:="ORMIndicatorYesNoId", EmitDefaultValue:=False)> Protected m_ORMIndicatorYesNoId As Integer
        ''' <summary>
        ''' This original id is unmapped and is not read by any code here. It is carried in the
        ''' message as a plain integer.
        ''' </summary>
        <DataMember(Name:="OriginalORMIndicatorYesNoId", EmitDefaultValue:=False)> Protected m_OriginalORMIndicatorYesNoId As Integer
        ''' <summary>
        ''' ORMTerminationDate is in the hook lists and OriginalORMTerminationDate on the next line
        ''' is not. This is the same split as for the other current and original date pairs.
        ''' </summary>
        <DataField("orm_termination_date"), DataMember(Name:="ORMTerminationDate", EmitDefaultValue:=False)> Protected m_ORMTerminationDate As InsDateTime
        ''' <summary>
        ''' No check here orders this date against ORMTerminationDate or CMSIncidentDate. Any
        ''' combination of values is stored.
        ''' </summary>
        <DataMember(Name:="OriginalORMTerminationDate", EmitDefaultValue:=False)> Protected m_OriginalORMTerminationDate As InsDateTime
        ''' <summary>
        ''' The first payment set has no digit in its names (TPOCDate, TPOCAmount,
        ''' TPOCFundingDelayedDate). Sets 2 to 5 below use TPOC2 through TPOC5. Each set also has
        ''' two last-reported dates further down, one for its date and one for its funding-delayed
        ''' date.
        ''' </summary>
        <DataField("tpoc_date"), DataMember(Name:="TPOCDate", EmitDefaultValue:=False)> Protected m_TPOCDate As InsDateTime
        ''' <summary>
        ''' The amount of the first payment set is a Decimal, and unlike the two dates of the same
        ''' set it is not handled by the hooks.
        ''' </summary>
        <DataField("tpoc_amount"), DataMember(Name:="TPOCAmount", EmitDefaultValue:=False)> Protected m_TPOCAmount As Decimal
        ''' <summary>
        ''' The funding-delayed date of set 1 is in all three hook lists, next to TPOCDate. Its
        ''' last-reported counterpart, declared further down, is not.
        ''' </summary>
        <DataField("tpoc_funding_delayed_date"), DataMember(Name:="TPOCFundingDelayedDate", EmitDefaultValue:=False)> Protected m_TPOCFundingDelayedDate As InsDateTime
        ''' <summary>
        ''' There are four beneficiary slots. Each slot is spread over a type id here, a
        ''' representative type id, a firm name, an organisation name, and a ClaimEntity for the
        ''' beneficiary and for the representative. Slot n uses the digit n in all of these names.
        ''' </summary>
        <DataField("medicarebeneficiarytype1_id"), DataMember(Name:="MedicareBeneficiaryType1Id", EmitDefaultValue:=False)> Protected m_MedicareBeneficiaryType1Id As Integer
        ''' <summary>
        ''' A slot whose type id is 0 is missing from the message. The class does not clear that
        ''' slot's names or entities to match, so they are sent even when the type id is absent.
        ''' </summary>
        <DataField("medicarebeneficiarytype2_id"), DataMember(Name:="MedicareBeneficiaryType2Id", EmitDefaultValue:=False)> Protected m_MedicareBeneficiaryType2Id As Integer
        <DataField("medicarebeneficiarytype3_id"), DataMember(Name:="MedicareBeneficiaryType3Id", EmitDefaultValue:=False)> Protected m_MedicareBeneficiaryType3Id As Integer
        <DataField("medicarebeneficiarytype4_id"), DataMember(Name:="MedicareBeneficiaryType4Id", EmitDefaultValue:=False)> Protected m_MedicareBeneficiaryType4Id As Integer
        ''' <summary>
        ''' The representative type ids put the slot digit after Beneficiary, as in
        ''' Beneficiary1MedicareRepTypeId. The type ids above put it after MedicareBeneficiaryType.
        ''' Search for both forms when changing a slot.
        ''' </summary>
        <DataField("beneficiary1_medicarerepresentativetype_id"), DataMember(Name:="Beneficiary1MedicareRepTypeId", EmitDefaultValue:=False)> Protected m_Beneficiary1MedicareRepTypeId As Integer
        <DataField("beneficiary2_medicarerepresentativetype_id"), DataMember(Name:="Beneficiary2MedicareRepTypeId", EmitDefaultValue:=False)> Protected m_Beneficiary2MedicareRepTypeId As Integer
        <DataField("beneficiary3_medicarerepresentativetype_id"), DataMember(Name:="Beneficiary3MedicareRepTypeId", EmitDefaultValue:=False)> Protected m_Beneficiary3MedicareRepTypeId As Integer
        <DataField("beneficiary4_medicarerepresentativetype_id"), DataMember(Name:="Beneficiary4MedicareRepTypeId", EmitDefaultValue:=False)> Protected m_Beneficiary4MedicareRepTypeId As Integer

        ''' <summary>
        ''' All nine ClaimEntity fields start as Nothing and have no DataField. If a message leaves
        ''' one out, it stays Nothing after deserialization, because the hooks do not touch these
        ''' fields. The property getter fills it in on the next read.
        ''' </summary>
        <DataMember(Name:="InjuredPartyRepresentative", EmitDefaultValue:=False)> Protected m_InjuredPartyRepresentative As ClaimEntity
        ''' <summary>
        ''' Beneficiary and representative fields alternate slot by slot, 1 through 4. This is the
        ''' same order used when they are registered in Children.
        ''' </summary>
        <DataMember(Name:="Beneficiary1", EmitDefaultValue:=False)> Protected m_Beneficiary1 As ClaimEntity
        ''' <summary>
        ''' Each representative entity here sits beside its slot's firm name, organisation name and
        ''' representative type id. No code copies values between them.
        ''' </summary>
        <DataMember(Name:="Beneficiary1Representative", EmitDefaultValue:=False)> Protected m_Beneficiary1Representative As ClaimEntity
        <DataMember(Name:="Beneficiary2", EmitDefaultValue:=False)> Protected m_Beneficiary2 As ClaimEntity
        <DataMember(Name:="Beneficiary2Representative", EmitDefaultValue:=False)> Protected m_Beneficiary2Representative As ClaimEntity
        <DataMember(Name:="Beneficiary3", EmitDefaultValue:=False)> Protected m_Beneficiary3 As ClaimEntity
        <DataMember(Name:="Beneficiary3Representative", EmitDefaultValue:=False)> Protected m_Beneficiary3Representative As ClaimEntity
        <DataMember(Name:="Beneficiary4", EmitDefaultValue:=False)> Protected m_Beneficiary4 As ClaimEntity
        <DataMember(Name:="Beneficiary4Representative", EmitDefaultValue:=False)> Protected m_Beneficiary4Representative As ClaimEntity

        ''' <summary>
        ''' The insured's firm name comes first, then one firm name for each beneficiary slot. All
        ''' five are in the serialization hook lists.
        ''' </summary>
        <DataField("insured_representative_firm_name"), DataMember(Name:="InsuredRepFirmName", EmitDefaultValue:=False)> Protected m_InsuredRepFirmName As String = String.Empty
        ''' <summary>
        ''' Slot 1's firm name is stored apart from Beneficiary1OrgName and from the
        ''' Beneficiary1Representative entity. Setting one leaves the others unchanged.
        ''' </summary>
        <DataField("beneficiary1_representative_firm_name"), DataMember(Name:="Beneficiary1FirmName", EmitDefaultValue:=False)> Protected m_Beneficiary1FirmName As String = String.Empty
        <DataField("beneficiary2_representative_firm_name"), DataMember(Name:="Beneficiary2FirmName", EmitDefaultValue:=False)> Protected m_Beneficiary2FirmName As String = String.Empty
        <DataField("beneficiary3_representative_firm_name"), DataMember(Name:="Beneficiary3FirmName", EmitDefaultValue:=False)> Protected m_Beneficiary3FirmName As String = String.Empty
        <DataField("beneficiary4_representative_firm_name"), DataMember(Name:="Beneficiary4FirmName", EmitDefaultValue:=False)> Protected m_Beneficiary4FirmName As String = String.Empty
        ''' <summary>
        ''' The DataField on this member and on the last-reported dates takes a second True argument
        ''' that the other columns do not. Keep it when copying one of these declarations.
        ''' </summary>
        <DataField("health_insurance_claim_number", True), DataMember(Name:="HealthInsuranceClaimNumber", EmitDefaultValue:=False)> Protected m_HealthInsuranceClaimNumber As String = String.Empty
        ''' <summary>
        ''' Like the firm names, each organisation name appears in all three hook lists, so a
        ''' whitespace-only value is left out of the message.
        ''' </summary>
        <DataField("beneficiary1_org_name"), DataMember(Name:="Beneficiary1OrgName", EmitDefaultValue:=False)> Protected m_Beneficiary1OrgName As String = String.Empty
        <DataField("beneficiary2_org_name"), DataMember(Name:="Beneficiary2OrgName", EmitDefaultValue:=False)> Protected m_Beneficiary2OrgName As String = String.Empty
        <DataField("beneficiary3_org_name"), DataMember(Name:="Beneficiary3OrgName", EmitDefaultValue:=False)> Protected m_Beneficiary3OrgName As String = String.Empty
        <DataField("beneficiary4_org_name"), DataMember(Name:="Beneficiary4OrgName", EmitDefaultValue:=False)> Protected m_Beneficiary4OrgName As String = String.Empty

        ''' <summary>
        ''' Payment set 2 keeps its date and funding-delayed date in the hook lists and its amount
        ''' out of them. Sets 3 to 5 follow the same pattern.
        ''' </summary>
        <DataField("tpoc2_date"), DataMember(Name:="TPOC2Date", EmitDefaultValue:=False)> Protected m_TPOC2Date As InsDateTime
        <DataField("tpoc2_amount"), DataMember(Name:="TPOC2Amount", EmitDefaultValue:=False)> Protected m_TPOC2Amount As Decimal
        <DataField("tpoc2_funding_delayed_date"), DataMember(Name:="TPOC2FundingDelayedDate", EmitDefaultValue:=False)> Protected m_TPOC2FundingDelayedDate As InsDateTime

        ''' <summary>
        ''' Set 3 declares date, amount and funding-delayed date in that order, matching sets 1, 2,
        ''' 4 and 5.
        ''' </summary>
        <DataField("tpoc3_date"), DataMember(Name:="TPOC3Date", EmitDefaultValue:=False)> Protected m_TPOC3Date As InsDateTime
        <DataField("tpoc3_amount"), DataMember(Name:="TPOC3Amount", EmitDefaultValue:=False)> Protected m_TPOC3Amount As Decimal
        <DataField("tpoc3_funding_delayed_date"), DataMember(Name:="TPOC3FundingDelayedDate", EmitDefaultValue:=False)> Protected m_TPOC3FundingDelayedDate As InsDateTime

        ''' <summary>
        ''' Set 4 has its own last-reported dates further down. None of its three fields here
        ''' updates them.
        ''' </summary>
        <DataField("tpoc4_date"), DataMember(Name:="TPOC4Date", EmitDefaultValue:=False)> Protected m_TPOC4Date As InsDateTime
        <DataField("tpoc4_amount"), DataMember(Name:="TPOC4Amount", EmitDefaultValue:=False)> Protected m_TPOC4Amount As Decimal
        <DataField("tpoc4_funding_delayed_date"), DataMember(Name:="TPOC4FundingDelayedDate", EmitDefaultValue:=False)> Protected m_TPOC4FundingDelayedDate As InsDateTime

        ''' <summary>
        ''' Set 5 is the last payment set. No member here counts how many sets are in use, so a
        ''' caller must inspect each set's fields to find the filled ones.
        ''' </summary>
        <DataField("tpoc5_date"), DataMember(Name:="TPOC5Date", EmitDefaultValue:=False)> Protected m_TPOC5Date As InsDateTime
        <DataField("tpoc5_amount"), DataMember(Name:="TPOC5Amount", EmitDefaultValue:=False)> Protected m_TPOC5Amount As Decimal
        <DataField("tpoc5_funding_delayed_date"), DataMember(Name:="TPOC5FundingDelayedDate", EmitDefaultValue:=False)> Protected m_TPOC5FundingDelayedDate As InsDateTime

        ''' <summary>
        ''' These two strings have no initializer and are not in the serialization hooks. Unlike the
        ''' other strings here, they can be Nothing after construction or after deserialization, so
        ''' test for Nothing before using them.
        ''' </summary>
        <DataMember(Name:="NoFaultCoverages", EmitDefaultValue:=False)> Protected m_NoFaultCoverages As String
        ''' <summary>
        ''' Nothing in this class derives these coverage strings from the Has*MedicareCoverageType
        ''' flags below, or the other way round. Each one is set on its own.
        ''' </summary>
        <DataMember(Name:="LiabilityCoverages", EmitDefaultValue:=False)> Protected m_LiabilityCoverages As String
        <DataMember(Name:="HasNoFaultMedicareCoverageType", EmitDefaultValue:=False)> Protected m_HasNoFaultMedicareCoverageType As Boolean
        ''' <summary>
        ''' A False flag and a missing element read the same on the receiver, as for the other
        ''' Booleans here. These two flags are also outside the hooks.
        ''' </summary>
        <DataMember(Name:="HasLiabilityMedicareCoverageType", EmitDefaultValue:=False)> Protected m_HasLiabilityMedicareCoverageType As Boolean

        ''' <summary>
        ''' The last-reported dates are not touched by the serialization hooks, so an empty value is
        ''' sent as it is instead of being left out.
        ''' </summary>
        <DataField("tpoc_date_last_reported_date", True), DataMember(Name:="TPOCDateLastReportedDate", EmitDefaultValue:=False)> Protected m_TPOCDateLastReportedDate As InsDateTime
        ''' <summary>
        ''' The five last-reported dates for the payment sets run in set order from 1 to 5. Their
        ''' funding-delayed counterparts follow in the same order.
        ''' </summary>
        <DataField("tpoc2_date_last_reported_date", True), DataMember(Name:="TPOC2DateLastReportedDate", EmitDefaultValue:=False)> Protected m_TPOC2DateLastReportedDate As InsDateTime
        <DataField("tpoc3_date_last_reported_date", True), DataMember(Name:="TPOC3DateLastReportedDate", EmitDefaultValue:=False)> Protected m_TPOC3DateLastReportedDate As InsDateTime
        <DataField("tpoc4_date_last_reported_date", True), DataMember(Name:="TPOC4DateLastReportedDate", EmitDefaultValue:=False)> Protected m_TPOC4DateLastReportedDate As InsDateTime
        <DataField("tpoc5_date_last_reported_date", True), DataMember(Name:="TPOC5DateLastReportedDate", EmitDefaultValue:=False)> Protected m_TPOC5DateLastReportedDate As InsDateTime
        ''' <summary>
        ''' The funding-delayed last-reported dates carry the same True DataField argument as the
        ''' date counterparts above them.
        ''' </summary>
        <DataField("tpoc_funding_delayed_date_last_reported_date", True), DataMember(Name:="TPOCFundingDelayedDateLastReportedDate", EmitDefaultValue:=False)> Protected m_TPOCFundingDelayedDateLastReportedDate As InsDateTime
        <DataField("tpoc2_funding_delayed_date_last_reported_date", True), DataMember(Name:="TPOC2FundingDelayedDateLastReportedDate", EmitDefaultValue:=False)> Protected m_TPOC2FundingDelayedDateLastReportedDate As InsDateTime
        <DataField("tpoc3_funding_delayed_date_last_reported_date", True), DataMember(Name:="TPOC3FundingDelayedDateLastReportedDate", EmitDefaultValue:=False)> Protected m_TPOC3FundingDelayedDateLastReportedDate As InsDateTime
        <DataField("tpoc4_funding_delayed_date_last_reported_date", True), DataMember(Name:="TPOC4FundingDelayedDateLastReportedDate", EmitDefaultValue:=False)> Protected m_TPOC4FundingDelayedDateLastReportedDate As InsDateTime
        <DataField("tpoc5_funding_delayed_date_last_reported_date", True), DataMember(Name:="TPOC5FundingDelayedDateLastReportedDate", EmitDefaultValue:=False)> Protected m_TPOC5FundingDelayedDateLastReportedDate As InsDateTime

        ''' <summary>
        ''' This field is not part of the data contract and is marked NonSerialized, so after
        ''' deserialization it is Nothing. The Children property rebuilds it on first use.
        ''' </summary>
        <NonSerialized> Private m_Children As Children(Of Medicare)

#End Region

        ''' <summary>
        ''' Every scalar setter passes its own property name and True to SetFieldValue. Keep that
        ''' pattern when adding a member, and use False only as the ClaimEntity setters do.
        ''' </summary>
        Property ClaimControlId As Integer
            Get
                ' This is a plain field read. Only the nine ClaimEntity getters add lazy creation,
                ' and every other getter returns its field unchanged.
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                ' The property name goes in as a string literal, which the compiler does not check
                ' against the property. Renaming the property without changing this string leaves
                ' the helper working with the old name.
                SetFieldValue(Of Integer)(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property
        Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property
        Property ClaimReportedDate As InsDateTime
            Get
                ' ClaimReportedDate has no column, yet it is the first of the fourteen dates in
                ' the hook lists. It gets the empty-to-Nothing handling that the unmapped
                ' Original* dates do not.
                Return m_ClaimReportedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ClaimReportedDate, value, "ClaimReportedDate", True)
            End Set
        End Property
        Property CMSIncidentDate As InsDateTime
            Get
                Return m_CMSIncidentDate
            End Get
            Set(value As InsDateTime)
                ' An empty date set here stays empty on this instance. It becomes its Nothing
                ' state only while the object is being written.
                SetFieldValue(Of InsDateTime)(m_CMSIncidentDate, value, "CMSIncidentDate", True)
            End Set
        End Property
        Property OriginalCMSIncidentDate As InsDateTime
            Get
                Return m_OriginalCMSIncidentDate
            End Get
            Set(value As InsDateTime)
                ' Original values go through SetFieldValue with True, just like current values.
                ' The name string is the only thing this class passes that tells an Original
                ' assignment apart from a current one.
                SetFieldValue(Of InsDateTime)(m_OriginalCMSIncidentDate, value, "OriginalCMSIncidentDate", True)
            End Set
        End Property
        Property FederalTortClaim As Boolean
            Get
                Return m_FederalTortClaim
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_FederalTortClaim, value, "FederalTortClaim", True)
            End Set
        End Property
        Property VenueStateId As Integer
            Get
                Return m_VenueStateId
            End Get
            Set(value As Integer)
                ' A venue state id is accepted as given. No range check is made here, so 0 or a
                ' negative id is stored and passed on.
                SetFieldValue(Of Integer)(m_VenueStateId, value, "VenueStateId", True)
            End Set
        End Property
        Property OriginalVenueStateId As Integer
            Get
                Return m_OriginalVenueStateId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_OriginalVenueStateId, value, "OriginalVenueStateId", True)
            End Set
        End Property
        Property SelfInsuredYesNoId As Integer
            Get
                Return m_SelfInsuredYesNoId
            End Get
            Set(value As Integer)
                ' Any integer is accepted as a yes/no id. The setter does not check it against a
                ' fixed set of values.
                SetFieldValue(Of Integer)(m_SelfInsuredYesNoId, value, "SelfInsuredYesNoId", True)
            End Set
        End Property
        Property MedicareSelfInsuredTypeId As Integer
            Get
                Return m_MedicareSelfInsuredTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_MedicareSelfInsuredTypeId, value, "MedicareSelfInsuredTypeId", True)
            End Set
        End Property
        Property SelfInsuredDBA As String
            Get
                Return m_SelfInsuredDBA
            End Get
            Set(value As String)
                ' Assigning Nothing stores Nothing. It becomes String.Empty only when the next
                ' serialization or deserialization hook runs, so a read straight after this setter
                ' can return Nothing.
                SetFieldValue(Of String)(m_SelfInsuredDBA, value, "SelfInsuredDBA", True)
            End Set
        End Property
        Property SelfInsuredLegalName As String
            Get
                Return m_SelfInsuredLegalName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_SelfInsuredLegalName, value, "SelfInsuredLegalName", True)
            End Set
        End Property
        Property MedicarePlanInsuranceTypeId As Integer
            Get
                Return m_MedicarePlanInsuranceTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_MedicarePlanInsuranceTypeId, value, "MedicarePlanInsuranceTypeId", True)
            End Set
        End Property
        Property OriginalMedicarePlanInsuranceTypeId As Integer
            Get
                Return m_OriginalMedicarePlanInsuranceTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_OriginalMedicarePlanInsuranceTypeId, value, "OriginalMedicarePlanInsuranceTypeId", True)
            End Set
        End Property
        Property NoFaultLimitAmount As Decimal
            Get
                Return m_NoFaultLimitAmount
            End Get
            Set(value As Decimal)
                ' A negative limit is stored as given. The setter checks neither sign nor scale.
                SetFieldValue(Of Decimal)(m_NoFaultLimitAmount, value, "NoFaultLimitAmount", True)
            End Set
        End Property
        ''' <summary>
        ''' This flag is stored separately from NoFaultLimitAmount, and nothing in the class ties
        ''' the two together. A 0 limit is therefore kept as given whether this flag is True or
        ''' False.
        ''' </summary>
        Property IsNoFaultLimitAmountUnlimited As Boolean
            Get
                Return m_IsNoFaultLimitAmountUnlimited
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_IsNoFaultLimitAmountUnlimited, value, "IsNoFaultLimitAmountUnlimited", True)
            End Set
        End Property
        Property OriginalNoFaultLimitAmount As Decimal
            Get
                Return m_OriginalNoFaultLimitAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_OriginalNoFaultLimitAmount, value, "OriginalNoFaultLimitAmount", True)
            End Set
        End Property
        Property NoFaultExhaustDate As InsDateTime
            Get
                Return m_NoFaultExhaustDate
            End Get
            Set(value As InsDateTime)
                ' The exhaust date set here is not compared with NoFaultLimitAmount or the
                ' unlimited flag. The three no-fault members are independent.
                SetFieldValue(Of InsDateTime)(m_NoFaultExhaustDate, value, "NoFaultExhaustDate", True)
            End Set
        End Property
        Property OriginalNoFaultExhaustDate As InsDateTime
            Get
                Return m_OriginalNoFaultExhaustDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_OriginalNoFaultExhaustDate, value, "OriginalNoFaultExhaustDate", True)
            End Set
        End Property
        Property InsuredMedicareRepresentativeTypeId As Integer
            Get
                Return m_InsuredMedicareRepresentativeTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_InsuredMedicareRepresentativeTypeId, value, "InsuredMedicareRepresentativeTypeId", True)
            End Set
        End Property
        Property ORMIndicatorYesNoId As Integer
            Get
                Return m_ORMIndicatorYesNoId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ORMIndicatorYesNoId, value, "ORMIndicatorYesNoId", True)
            End Set
        End Property
        Property OriginalORMIndicatorYesNoId As Integer
            Get
                Return m_OriginalORMIndicatorYesNoId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_OriginalORMIndicatorYesNoId, value, "OriginalORMIndicatorYesNoId", True)
            End Set
        End Property
        Property ORMTerminationDate As InsDateTime
            Get
                Return m_ORMTerminationDate
            End Get
            Set(value As InsDateTime)
                ' No ordering check is made against CMSIncidentDate. A termination date earlier
                ' than the incident date is stored unchanged.
                SetFieldValue(Of InsDateTime)(m_ORMTerminationDate, value, "ORMTerminationDate", True)
            End Set
        End Property
        Property OriginalORMTerminationDate As InsDateTime
            Get
                Return m_OriginalORMTerminationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_OriginalORMTerminationDate, value, "OriginalORMTerminationDate", True)
            End Set
        End Property
        Property TPOCDate As InsDateTime
            Get
                Return m_TPOCDate
            End Get
            Set(value As InsDateTime)
                ' Setting the first payment date leaves TPOCDateLastReportedDate as it was. This
                ' setter touches only its own field.
                SetFieldValue(Of InsDateTime)(m_TPOCDate, value, "TPOCDate", True)
            End Set
        End Property
        Property TPOCAmount As Decimal
            Get
                Return m_TPOCAmount
            End Get
            Set(value As Decimal)
                ' The amounts in sets 1 to 5 are independent. Nothing here totals them, and set n
                ' does not have to be filled before set n + 1.
                SetFieldValue(Of Decimal)(m_TPOCAmount, value, "TPOCAmount", True)
            End Set
        End Property
        Property TPOCFundingDelayedDate As InsDateTime
            Get
                Return m_TPOCFundingDelayedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TPOCFundingDelayedDate, value, "TPOCFundingDelayedDate", True)
            End Set
        End Property
        Property MedicareBeneficiaryType1Id As Integer
            Get
                Return m_MedicareBeneficiaryType1Id
            End Get
            Set(value As Integer)
                ' A beneficiary type id is stored without reference to the slot's entity. Setting
                ' a type for slot 1 does not create Beneficiary1, though reading Beneficiary1
                ' later will.
                SetFieldValue(Of Integer)(m_MedicareBeneficiaryType1Id, value, "MedicareBeneficiaryType1Id", True)
            End Set
        End Property
        Property MedicareBeneficiaryType2Id As Integer
            Get
                Return m_MedicareBeneficiaryType2Id
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_MedicareBeneficiaryType2Id, value, "MedicareBeneficiaryType2Id", True)
            End Set
        End Property
        Property MedicareBeneficiaryType3Id As Integer
            Get
                Return m_MedicareBeneficiaryType3Id
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_MedicareBeneficiaryType3Id, value, "MedicareBeneficiaryType3Id", True)
            End Set
        End Property
        Property MedicareBeneficiaryType4Id As Integer
            Get
                Return m_MedicareBeneficiaryType4Id
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_MedicareBeneficiaryType4Id, value, "MedicareBeneficiaryType4Id", True)
            End Set
        End Property
        Property Beneficiary1MedicareRepTypeId As Integer
            Get
                Return m_Beneficiary1MedicareRepTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_Beneficiary1MedicareRepTypeId, value, "Beneficiary1MedicareRepTypeId", True)
            End Set
        End Property
        Property Beneficiary2MedicareRepTypeId As Integer
            Get
                Return m_Beneficiary2MedicareRepTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_Beneficiary2MedicareRepTypeId, value, "Beneficiary2MedicareRepTypeId", True)
            End Set
        End Property
        Property Beneficiary3MedicareRepTypeId As Integer
            Get
                Return m_Beneficiary3MedicareRepTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_Beneficiary3MedicareRepTypeId, value, "Beneficiary3MedicareRepTypeId", True)
            End Set
        End Property
        Property Beneficiary4MedicareRepTypeId As Integer
            Get
                Return m_Beneficiary4MedicareRepTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_Beneficiary4MedicareRepTypeId, value, "Beneficiary4MedicareRepTypeId", True)
            End Set
        End Property
        Property InjuredPartyRepresentative As ClaimEntity
            Get
                ' Reading the property never returns Nothing. The first read creates an empty
                ' ClaimEntity and stores it in the field. Its change state is reset straight away,
                ' so a read alone leaves the new placeholder marked as unchanged. Because the
                ' field is now set, the next serialization sends this entity, since
                ' EmitDefaultValue:=False only omits a member that is Nothing.
                If m_InjuredPartyRepresentative Is Nothing Then
                    ' The field is assigned directly here, not through the setter, so
                    ' SetFieldValue is not called for this lazy creation. Only the explicit setter
                    ' below reaches the helper.
                    m_InjuredPartyRepresentative = New ClaimEntity
                    m_InjuredPartyRepresentative.ResetIsChanged()
                End If
                ' The same instance is returned on every later read until a setter replaces it, so
                ' edits made through the returned entity stay on this object.
                Return m_InjuredPartyRepresentative
            End Get
            Set(value As ClaimEntity)
                ' Unlike the scalar setters, the setters of the nine ClaimEntity properties pass
                ' False as the last argument to SetFieldValue. Assigning Nothing is accepted, but
                ' the next read replaces it with a new empty entity.
                SetFieldValue(Of ClaimEntity)(m_InjuredPartyRepresentative, value, "InjuredPartyRepresentative", False)
            End Set
        End Property
        ''' <summary>
        ''' Same lazy creation as InjuredPartyRepresentative, and the same for every beneficiary and
        ''' representative property below. The getter always returns an instance and keeps it, so
        ''' merely reading one makes that entity part of the next message.
        ''' </summary>
        Property Beneficiary1 As ClaimEntity
            Get
                ' Each of the eight beneficiary and representative getters repeats these three
                ' steps on its own field. A new ClaimEntity slot needs the same check, creation
                ' and reset.
                If m_Beneficiary1 Is Nothing Then
                    m_Beneficiary1 = New ClaimEntity
                    m_Beneficiary1.ResetIsChanged()
                End If
                Return m_Beneficiary1
            End Get
            Set(value As ClaimEntity)
                ' A caller cannot empty a slot by assigning Nothing. The next read of
                ' Beneficiary1, including one made while walking Children, puts a fresh empty
                ' entity back.
                SetFieldValue(Of ClaimEntity)(m_Beneficiary1, value, "Beneficiary1", False)
            End Set
        End Property
        Property Beneficiary1Representative As ClaimEntity
            Get
                If m_Beneficiary1Representative Is Nothing Then
                    m_Beneficiary1Representative = New ClaimEntity
                    m_Beneficiary1Representative.ResetIsChanged()
                End If
                Return m_Beneficiary1Representative
            End Get
            Set(value As ClaimEntity)
                SetFieldValue(Of ClaimEntity)(m_Beneficiary1Representative, value, "Beneficiary1Representative", False)
            End Set
        End Property
        Property Beneficiary2 As ClaimEntity
            Get
                ' The getter and setter of slot 2 both name m_Beneficiary2. A copied property that
                ' names a different field in one of them would read one member and write another.
                If m_Beneficiary2 Is Nothing Then
                    m_Beneficiary2 = New ClaimEntity
                    m_Beneficiary2.ResetIsChanged()
                End If
                Return m_Beneficiary2
            End Get
            Set(value As ClaimEntity)
                SetFieldValue(Of ClaimEntity)(m_Beneficiary2, value, "Beneficiary2", False)
            End Set
        End Property
        Property Beneficiary2Representative As ClaimEntity
            Get
                If m_Beneficiary2Representative Is Nothing Then
                    m_Beneficiary2Representative = New ClaimEntity
                    m_Beneficiary2Representative.ResetIsChanged()
                End If
                Return m_Beneficiary2Representative
            End Get
            Set(value As ClaimEntity)
                SetFieldValue(Of ClaimEntity)(m_Beneficiary2Representative, value, "Beneficiary2Representative", False)
            End Set
        End Property
        Property Beneficiary3 As ClaimEntity
            Get
                If m_Beneficiary3 Is Nothing Then
                    m_Beneficiary3 = New ClaimEntity
                    m_Beneficiary3.ResetIsChanged()
                End If
                Return m_Beneficiary3
            End Get
            Set(value As ClaimEntity)
                SetFieldValue(Of ClaimEntity)(m_Beneficiary3, value, "Beneficiary3", False)
            End Set
        End Property
        Property Beneficiary3Representative As ClaimEntity
            Get
                If m_Beneficiary3Representative Is Nothing Then
                    m_Beneficiary3Representative = New ClaimEntity
                    m_Beneficiary3Representative.ResetIsChanged()
                End If
                Return m_Beneficiary3Representative
            End Get
            Set(value As ClaimEntity)
                SetFieldValue(Of ClaimEntity)(m_Beneficiary3Representative, value, "Beneficiary3Representative", False)
            End Set
        End Property
        Property Beneficiary4 As ClaimEntity
            Get
                If m_Beneficiary4 Is Nothing Then
                    m_Beneficiary4 = New ClaimEntity
                    m_Beneficiary4.ResetIsChanged()
                End If
                Return m_Beneficiary4
            End Get
            Set(value As ClaimEntity)
                SetFieldValue(Of ClaimEntity)(m_Beneficiary4, value, "Beneficiary4", False)
            End Set
        End Property
        Property Beneficiary4Representative As ClaimEntity
            Get
                If m_Beneficiary4Representative Is Nothing Then
                    m_Beneficiary4Representative = New ClaimEntity
                    m_Beneficiary4Representative.ResetIsChanged()
                End If
                Return m_Beneficiary4Representative
            End Get
            Set(value As ClaimEntity)
                SetFieldValue(Of ClaimEntity)(m_Beneficiary4Representative, value, "Beneficiary4Representative", False)
            End Set
        End Property
        ''' <summary>
        ''' No code in this class trims the insured firm name. Leading and trailing spaces are kept
        ''' and sent, and only a value made entirely of whitespace is dropped during writing.
        ''' </summary>
        Property InsuredRepFirmName As String
            Get
                Return m_InsuredRepFirmName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_InsuredRepFirmName, value, "InsuredRepFirmName", True)
            End Set
        End Property
        Property Beneficiary1FirmName As String
            Get
                Return m_Beneficiary1FirmName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Beneficiary1FirmName, value, "Beneficiary1FirmName", True)
            End Set
        End Property
        Property Beneficiary2FirmName As String
            Get
                Return m_Beneficiary2FirmName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Beneficiary2FirmName, value, "Beneficiary2FirmName", True)
            End Set
        End Property
        Property Beneficiary3FirmName As String
            Get
                Return m_Beneficiary3FirmName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Beneficiary3FirmName, value, "Beneficiary3FirmName", True)
            End Set
        End Property
        Property Beneficiary4FirmName As String
            Get
                Return m_Beneficiary4FirmName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Beneficiary4FirmName, value, "Beneficiary4FirmName", True)
            End Set
        End Property
        Property HealthInsuranceClaimNumber As String
            Get
                Return m_HealthInsuranceClaimNumber
            End Get
            Set(value As String)
                ' A non-blank claim number is sent exactly as assigned. No format or length check
                ' is made here, and only a blank value is left out by the hooks.
                SetFieldValue(Of String)(m_HealthInsuranceClaimNumber, value, "HealthInsuranceClaimNumber", True)
            End Set
        End Property
        Property Beneficiary1OrgName As String
            Get
                Return m_Beneficiary1OrgName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Beneficiary1OrgName, value, "Beneficiary1OrgName", True)
            End Set
        End Property
        Property Beneficiary2OrgName As String
            Get
                Return m_Beneficiary2OrgName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Beneficiary2OrgName, value, "Beneficiary2OrgName", True)
            End Set
        End Property
        Property Beneficiary3OrgName As String
            Get
                Return m_Beneficiary3OrgName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Beneficiary3OrgName, value, "Beneficiary3OrgName", True)
            End Set
        End Property
        Property Beneficiary4OrgName As String
            Get
                Return m_Beneficiary4OrgName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Beneficiary4OrgName, value, "Beneficiary4OrgName", True)
            End Set
        End Property
        Property TPOC2Date As InsDateTime
            Get
                Return m_TPOC2Date
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TPOC2Date, value, "TPOC2Date", True)
            End Set
        End Property
        Property TPOC2Amount As Decimal
            Get
                Return m_TPOC2Amount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_TPOC2Amount, value, "TPOC2Amount", True)
            End Set
        End Property
        Property TPOC2FundingDelayedDate As InsDateTime
            Get
                Return m_TPOC2FundingDelayedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TPOC2FundingDelayedDate, value, "TPOC2FundingDelayedDate", True)
            End Set
        End Property

        Property TPOC3Date As InsDateTime
            Get
                Return m_TPOC3Date
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TPOC3Date, value, "TPOC3Date", True)
            End Set
        End Property
        Property TPOC3Amount As Decimal
            Get
                Return m_TPOC3Amount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_TPOC3Amount, value, "TPOC3Amount", True)
            End Set
        End Property
        Property TPOC3FundingDelayedDate As InsDateTime
            Get
                Return m_TPOC3FundingDelayedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TPOC3FundingDelayedDate, value, "TPOC3FundingDelayedDate", True)
            End Set
        End Property
        Property TPOC4Date As InsDateTime
            Get
                Return m_TPOC4Date
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TPOC4Date, value, "TPOC4Date", True)
            End Set
        End Property
        Property TPOC4Amount As Decimal
            Get
                Return m_TPOC4Amount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_TPOC4Amount, value, "TPOC4Amount", True)
            End Set
        End Property
        Property TPOC4FundingDelayedDate As InsDateTime
            Get
                Return m_TPOC4FundingDelayedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TPOC4FundingDelayedDate, value, "TPOC4FundingDelayedDate", True)
            End Set
        End Property
        Property TPOC5Date As InsDateTime
            Get
                Return m_TPOC5Date
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TPOC5Date, value, "TPOC5Date", True)
            End Set
        End Property
        Property TPOC5Amount As Decimal
            Get
                Return m_TPOC5Amount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_TPOC5Amount, value, "TPOC5Amount", True)
            End Set
        End Property
        Property TPOC5FundingDelayedDate As InsDateTime
            Get
                Return m_TPOC5FundingDelayedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TPOC5FundingDelayedDate, value, "TPOC5FundingDelayedDate", True)
            End Set
        End Property
        Property NoFaultCoverages As String
            Get
                Return m_NoFaultCoverages
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_NoFaultCoverages, value, "NoFaultCoverages", True)
            End Set
        End Property
        Property LiabilityCoverages As String
            Get
                Return m_LiabilityCoverages
            End Get
            Set(value As String)
                ' The liability coverage string has no hook entry, so Nothing assigned here stays
                ' Nothing through serialization on both sides.
                SetFieldValue(Of String)(m_LiabilityCoverages, value, "LiabilityCoverages", True)
            End Set
        End Property
        Property HasNoFaultMedicareCoverageType As Boolean
            Get
                Return m_HasNoFaultMedicareCoverageType
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_HasNoFaultMedicareCoverageType, value, "HasNoFaultMedicareCoverageType", True)
            End Set
        End Property
        Property HasLiabilityMedicareCoverageType As Boolean
            Get
                Return m_HasLiabilityMedicareCoverageType
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_HasLiabilityMedicareCoverageType, value, "HasLiabilityMedicareCoverageType", True)
            End Set
        End Property
        Property TPOCDateLastReportedDate As InsDateTime
            Get
                Return m_TPOCDateLastReportedDate
            End Get
            Set(value As InsDateTime)
                ' Setting a last-reported date leaves TPOCDate itself unchanged. The two are
                ' separate fields with separate columns.
                SetFieldValue(Of InsDateTime)(m_TPOCDateLastReportedDate, value, "TPOCDateLastReportedDate", True)
            End Set
        End Property
        Property TPOC2DateLastReportedDate As InsDateTime
            Get
                Return m_TPOC2DateLastReportedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TPOC2DateLastReportedDate, value, "TPOC2DateLastReportedDate", True)
            End Set
        End Property
        Property TPOC3DateLastReportedDate As InsDateTime
            Get
                Return m_TPOC3DateLastReportedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TPOC3DateLastReportedDate, value, "TPOC3DateLastReportedDate", True)
            End Set
        End Property
        Property TPOC4DateLastReportedDate As InsDateTime
            Get
                Return m_TPOC4DateLastReportedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TPOC4DateLastReportedDate, value, "TPOC4DateLastReportedDate", True)
            End Set
        End Property
        Property TPOC5DateLastReportedDate As InsDateTime
            Get
                Return m_TPOC5DateLastReportedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TPOC5DateLastReportedDate, value, "TPOC5DateLastReportedDate", True)
            End Set
        End Property
        Property TPOCFundingDelayedDateLastReportedDate As InsDateTime
            Get
                Return m_TPOCFundingDelayedDateLastReportedDate
            End Get
            Set(value As InsDateTime)
                ' The funding-delayed last-reported dates follow the same pattern as the plain
                ' last-reported ones, with five of each, one per payment set.
                SetFieldValue(Of InsDateTime)(m_TPOCFundingDelayedDateLastReportedDate, value, "TPOCFundingDelayedDateLastReportedDate", True)
            End Set
        End Property
        Property TPOC2FundingDelayedDateLastReportedDate As InsDateTime
            Get
                Return m_TPOC2FundingDelayedDateLastReportedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TPOC2FundingDelayedDateLastReportedDate, value, "TPOC2FundingDelayedDateLastReportedDate", True)
            End Set
        End Property
        Property TPOC3FundingDelayedDateLastReportedDate As InsDateTime
            Get
                Return m_TPOC3FundingDelayedDateLastReportedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TPOC3FundingDelayedDateLastReportedDate, value, "TPOC3FundingDelayedDateLastReportedDate", True)
            End Set
        End Property
        Property TPOC4FundingDelayedDateLastReportedDate As InsDateTime
            Get
                Return m_TPOC4FundingDelayedDateLastReportedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TPOC4FundingDelayedDateLastReportedDate, value, "TPOC4FundingDelayedDateLastReportedDate", True)
            End Set
        End Property
        Property TPOC5FundingDelayedDateLastReportedDate As InsDateTime
            Get
                Return m_TPOC5FundingDelayedDateLastReportedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TPOC5FundingDelayedDateLastReportedDate, value, "TPOC5FundingDelayedDateLastReportedDate", True)
            End Set
        End Property


        ''' <summary>
        ''' The child map is built once per instance on first read and cached in m_Children. The
        ''' base class's children are passed in first. Then the nine ClaimEntity properties are
        ''' registered under names that match their property and DataMember names. Each registered
        ''' getter goes through the property, so walking the children creates any entity that is
        ''' still missing, as the getters do on a plain read.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    ' Because the map is typed on Medicare, the lambdas below receive a Medicare
                    ' and can reach these properties without a cast.
                    m_Children = New Children(Of Medicare)(MyBase.Children)
                    ' Each registration calls the public property in both lambdas, so writing
                    ' through the map runs the property setter with its False flag and its
                    ' SetFieldValue call.
                    m_Children.Add(Of ClaimEntity)("InjuredPartyRepresentative", Function(x As Medicare) x.InjuredPartyRepresentative, Sub(x As Medicare, y As ClaimEntity) x.InjuredPartyRepresentative = y)
                    m_Children.Add(Of ClaimEntity)("Beneficiary1", Function(x As Medicare) x.Beneficiary1, Sub(x As Medicare, y As ClaimEntity) x.Beneficiary1 = y)
                    m_Children.Add(Of ClaimEntity)("Beneficiary1Representative", Function(x As Medicare) x.Beneficiary1Representative, Sub(x As Medicare, y As ClaimEntity) x.Beneficiary1Representative = y)
                    m_Children.Add(Of ClaimEntity)("Beneficiary2", Function(x As Medicare) x.Beneficiary2, Sub(x As Medicare, y As ClaimEntity) x.Beneficiary2 = y)
                    ' The name string, the getter lambda and the setter lambda on each line must
                    ' all refer to the same slot. A copied line with only the name changed would
                    ' read and write the wrong entity.
                    m_Children.Add(Of ClaimEntity)("Beneficiary2Representative", Function(x As Medicare) x.Beneficiary2Representative, Sub(x As Medicare, y As ClaimEntity) x.Beneficiary2Representative = y)
                    m_Children.Add(Of ClaimEntity)("Beneficiary3", Function(x As Medicare) x.Beneficiary3, Sub(x As Medicare, y As ClaimEntity) x.Beneficiary3 = y)
                    m_Children.Add(Of ClaimEntity)("Beneficiary3Representative", Function(x As Medicare) x.Beneficiary3Representative, Sub(x As Medicare, y As ClaimEntity) x.Beneficiary3Representative = y)
                    m_Children.Add(Of ClaimEntity)("Beneficiary4", Function(x As Medicare) x.Beneficiary4, Sub(x As Medicare, y As ClaimEntity) x.Beneficiary4 = y)
                    m_Children.Add(Of ClaimEntity)("Beneficiary4Representative", Function(x As Medicare) x.Beneficiary4Representative, Sub(x As Medicare, y As ClaimEntity) x.Beneficiary4Representative = y)

                End If
                ' After the first build, the cached map is returned as it is. Nothing here clears
                ' m_Children, so registrations made on the first read stay for the life of the
                ' instance.
                Return m_Children
            End Get
        End Property

#Region "Serialization Methods - Needed for WCF"

        ''' <summary>
        ''' Runs just before WCF writes this object. Blank or whitespace-only strings are set to
        ''' Nothing here because their members have EmitDefaultValue:=False, and only a Nothing
        ''' string counts as the default value. An empty name or number is therefore left out of the
        ''' message rather than sent as an empty element. OnSerializedMethod puts String.Empty back
        ''' afterwards, so the instance is only in this state while it is being written.
        ''' </summary>
        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A value made only of spaces also goes to Nothing, and OnSerializedMethod restores
            ' String.Empty, not the spaces. For example, "   " in SelfInsuredDBA reads as "" on
            ' the sending instance once it has been serialized.
            If String.IsNullOrWhiteSpace(m_SelfInsuredDBA) Then m_SelfInsuredDBA = Nothing
            ' These fields are assigned directly rather than through the properties, so
            ' SetFieldValue is not called for these temporary changes.
            If String.IsNullOrWhiteSpace(m_SelfInsuredLegalName) Then m_SelfInsuredLegalName = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredRepFirmName) Then m_InsuredRepFirmName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1FirmName) Then m_Beneficiary1FirmName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2FirmName) Then m_Beneficiary2FirmName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3FirmName) Then m_Beneficiary3FirmName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4FirmName) Then m_Beneficiary4FirmName = Nothing
            ' For example, a HealthInsuranceClaimNumber of "" becomes Nothing here and is left out
            ' of the written message. OnSerializedMethod then sets it back to "" on this sending
            ' instance.
            If String.IsNullOrWhiteSpace(m_HealthInsuranceClaimNumber) Then m_HealthInsuranceClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1OrgName) Then m_Beneficiary1OrgName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2OrgName) Then m_Beneficiary2OrgName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3OrgName) Then m_Beneficiary3OrgName = Nothing
            ' The twelve strings handled here are exactly the twelve members declared with
            ' String.Empty.
            If String.IsNullOrWhiteSpace(m_Beneficiary4OrgName) Then m_Beneficiary4OrgName = Nothing

            ' An empty InsDateTime is switched to its Nothing state for the same reason as the
            ' strings, so a date that was never filled in is left out of the message. Only these
            ' fourteen dates are handled. The Original* dates and the ten last-reported dates are
            ' sent as they are. A new date member that needs this treatment needs a matching line
            ' here, in OnSerializedMethod and in OnDeserializedMethod.
            If m_ClaimReportedDate.IsEmpty Then m_ClaimReportedDate.SetToNothing
            ' IsEmpty and SetToNothing act on the stored field of this instance, so the state
            ' change sticks until OnSerializedMethod reverses it.
            If m_CMSIncidentDate.IsEmpty Then m_CMSIncidentDate.SetToNothing
            If m_NoFaultExhaustDate.IsEmpty Then m_NoFaultExhaustDate.SetToNothing
            If m_ORMTerminationDate.IsEmpty Then m_ORMTerminationDate.SetToNothing
            ' The ten payment-set dates run from set 1 to set 5, each date followed by its
            ' funding-delayed date. The two hooks below use the same order, which makes a missing
            ' line easy to spot.
            If m_TPOCDate.IsEmpty Then m_TPOCDate.SetToNothing
            If m_TPOCFundingDelayedDate.IsEmpty Then m_TPOCFundingDelayedDate.SetToNothing
            If m_TPOC2Date.IsEmpty Then m_TPOC2Date.SetToNothing
            If m_TPOC2FundingDelayedDate.IsEmpty Then m_TPOC2FundingDelayedDate.SetToNothing
            If m_TPOC3Date.IsEmpty Then m_TPOC3Date.SetToNothing
            If m_TPOC3FundingDelayedDate.IsEmpty Then m_TPOC3FundingDelayedDate.SetToNothing
            If m_TPOC4Date.IsEmpty Then m_TPOC4Date.SetToNothing
            If m_TPOC4FundingDelayedDate.IsEmpty Then m_TPOC4FundingDelayedDate.SetToNothing
            If m_TPOC5Date.IsEmpty Then m_TPOC5Date.SetToNothing
            If m_TPOC5FundingDelayedDate.IsEmpty Then m_TPOC5FundingDelayedDate.SetToNothing

        End Sub

        ''' <summary>
        ''' Runs right after the write and undoes OnSerializingMethod, so code that keeps using the
        ''' same instance still sees String.Empty and empty dates instead of Nothing. The lists here
        ''' must name the same fields as OnSerializingMethod. A field set to Nothing there but
        ''' missing here would stay Nothing on the sender. A string that was already Nothing before
        ''' serialization began also ends up as String.Empty.
        ''' </summary>
        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Each line tests Is Nothing rather than IsNullOrWhiteSpace. By this point blank
            ' values are already Nothing, and a non-blank value that was sent is left as it was.
            If m_SelfInsuredDBA Is Nothing Then m_SelfInsuredDBA = String.Empty
            If m_SelfInsuredLegalName Is Nothing Then m_SelfInsuredLegalName = String.Empty
            If m_InsuredRepFirmName Is Nothing Then m_InsuredRepFirmName = String.Empty
            If m_Beneficiary1FirmName Is Nothing Then m_Beneficiary1FirmName = String.Empty
            If m_Beneficiary2FirmName Is Nothing Then m_Beneficiary2FirmName = String.Empty
            If m_Beneficiary3FirmName Is Nothing Then m_Beneficiary3FirmName = String.Empty
            If m_Beneficiary4FirmName Is Nothing Then m_Beneficiary4FirmName = String.Empty
            If m_HealthInsuranceClaimNumber Is Nothing Then m_HealthInsuranceClaimNumber = String.Empty
            If m_Beneficiary1OrgName Is Nothing Then m_Beneficiary1OrgName = String.Empty
            If m_Beneficiary2OrgName Is Nothing Then m_Beneficiary2OrgName = String.Empty
            If m_Beneficiary3OrgName Is Nothing Then m_Beneficiary3OrgName = String.Empty
            If m_Beneficiary4OrgName Is Nothing Then m_Beneficiary4OrgName = String.Empty

            ' A date that was already in its Nothing state before serialization started is turned
            ' into an empty date here as well, not only the ones changed by OnSerializingMethod.
            If m_ClaimReportedDate.IsNothing Then m_ClaimReportedDate.SetToEmpty
            ' A date that held a real value was not changed by OnSerializingMethod. It fails this
            ' test and is left untouched.
            If m_CMSIncidentDate.IsNothing Then m_CMSIncidentDate.SetToEmpty
            If m_NoFaultExhaustDate.IsNothing Then m_NoFaultExhaustDate.SetToEmpty
            If m_ORMTerminationDate.IsNothing Then m_ORMTerminationDate.SetToEmpty
            If m_TPOCDate.IsNothing Then m_TPOCDate.SetToEmpty
            If m_TPOCFundingDelayedDate.IsNothing Then m_TPOCFundingDelayedDate.SetToEmpty
            If m_TPOC2Date.IsNothing Then m_TPOC2Date.SetToEmpty
            If m_TPOC2FundingDelayedDate.IsNothing Then m_TPOC2FundingDelayedDate.SetToEmpty
            If m_TPOC3Date.IsNothing Then m_TPOC3Date.SetToEmpty
            If m_TPOC3FundingDelayedDate.IsNothing Then m_TPOC3FundingDelayedDate.SetToEmpty
            If m_TPOC4Date.IsNothing Then m_TPOC4Date.SetToEmpty
            If m_TPOC4FundingDelayedDate.IsNothing Then m_TPOC4FundingDelayedDate.SetToEmpty
            If m_TPOC5Date.IsNothing Then m_TPOC5Date.SetToEmpty
            ' After this line the fourteen hooked dates are no longer in their Nothing state. The
            ' Original* and last-reported dates were not changed before writing and need no
            ' restore.
            If m_TPOC5FundingDelayedDate.IsNothing Then m_TPOC5FundingDelayedDate.SetToEmpty

        End Sub

        ''' <summary>
        ''' The data contract serializer builds the object without running constructors or field
        ''' initializers. A string member left out of the message therefore arrives as Nothing, even
        ''' though its declaration says String.Empty. This restores the non-Nothing strings and the
        ''' empty dates that a locally created instance starts with. It mirrors OnSerializedMethod
        ''' line for line, and the two lists should be kept the same.
        ''' </summary>
        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' This runs on the receiving instance after every member present in the message has
            ' been set. A blank string that the sender left out is Nothing at this point and
            ' becomes String.Empty.
            If m_SelfInsuredDBA Is Nothing Then m_SelfInsuredDBA = String.Empty
            If m_SelfInsuredLegalName Is Nothing Then m_SelfInsuredLegalName = String.Empty
            If m_InsuredRepFirmName Is Nothing Then m_InsuredRepFirmName = String.Empty
            If m_Beneficiary1FirmName Is Nothing Then m_Beneficiary1FirmName = String.Empty
            If m_Beneficiary2FirmName Is Nothing Then m_Beneficiary2FirmName = String.Empty
            If m_Beneficiary3FirmName Is Nothing Then m_Beneficiary3FirmName = String.Empty
            If m_Beneficiary4FirmName Is Nothing Then m_Beneficiary4FirmName = String.Empty
            ' For example, when a sender's claim number was "", the element is missing. Here the
            ' field is Nothing until this line, and afterwards the property returns "".
            If m_HealthInsuranceClaimNumber Is Nothing Then m_HealthInsuranceClaimNumber = String.Empty
            If m_Beneficiary1OrgName Is Nothing Then m_Beneficiary1OrgName = String.Empty
            If m_Beneficiary2OrgName Is Nothing Then m_Beneficiary2OrgName = String.Empty
            If m_Beneficiary3OrgName Is Nothing Then m_Beneficiary3OrgName = String.Empty
            If m_Beneficiary4OrgName Is Nothing Then m_Beneficiary4OrgName = String.Empty

            ' A date that arrived with a value is left alone. If the field is in its Nothing state
            ' here, it is set to empty, matching a locally created instance.
            If m_ClaimReportedDate.IsNothing Then m_ClaimReportedDate.SetToEmpty
            If m_CMSIncidentDate.IsNothing Then m_CMSIncidentDate.SetToEmpty
            If m_NoFaultExhaustDate.IsNothing Then m_NoFaultExhaustDate.SetToEmpty
            If m_ORMTerminationDate.IsNothing Then m_ORMTerminationDate.SetToEmpty
            If m_TPOCDate.IsNothing Then m_TPOCDate.SetToEmpty
            If m_TPOCFundingDelayedDate.IsNothing Then m_TPOCFundingDelayedDate.SetToEmpty
            If m_TPOC2Date.IsNothing Then m_TPOC2Date.SetToEmpty
            If m_TPOC2FundingDelayedDate.IsNothing Then m_TPOC2FundingDelayedDate.SetToEmpty
            If m_TPOC3Date.IsNothing Then m_TPOC3Date.SetToEmpty
            If m_TPOC3FundingDelayedDate.IsNothing Then m_TPOC3FundingDelayedDate.SetToEmpty
            If m_TPOC4Date.IsNothing Then m_TPOC4Date.SetToEmpty
            If m_TPOC4FundingDelayedDate.IsNothing Then m_TPOC4FundingDelayedDate.SetToEmpty
            If m_TPOC5Date.IsNothing Then m_TPOC5Date.SetToEmpty
            ' The Original* and last-reported dates are not restored here. On the receiver they
            ' keep whatever state the serializer left them in.
            If m_TPOC5FundingDelayedDate.IsNothing Then m_TPOC5FundingDelayedDate.SetToEmpty

        End Sub

#End Region


    End Class
End Namespace
