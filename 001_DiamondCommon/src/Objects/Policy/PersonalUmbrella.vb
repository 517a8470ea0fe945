' Holds one personal umbrella record as a serializable data object. Each Protected field pairs a
' column name, given through DataField, with a contract member name, given through DataMember.
' Each public property reads its field directly and writes it through the inherited SetFieldValue,
' passing the contract name and True. The record's own number is an IdValue exposed as UnitNum and
' created on first read, and ParentUnitNumPropertyName and ParentUnitNumFieldName return the
' contract name and the column name of that same number. Three serialization callbacks keep the
' twelve string fields non-null in memory while letting blank ones drop out of the serialized
' output.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization

Namespace Objects.Policy

	''' <summary>
	''' With DataContract present, DataContractSerializer writes only members marked DataMember, and
	''' KnownType registers Coverage as a type it will accept in this object graph. A new field
	''' therefore needs both a DataMember and a DataField attribute to be handled like its
	''' neighbours. The DataTable attribute names three columns, and personalumbrella_num among them
	''' is the column of m_PersonalUmbrellaNum below.
	''' </summary>
	<Serializable()>
	<KnownType(GetType(Coverage))>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "PersonalUmbrella", "", New String() {"policy_id", "policyimage_num", "personalumbrella_num"})>
	Public Class PersonalUmbrella
		Inherits InsPolicyDetailTableObject
		Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum

#Region "Class Data"

		''' <summary>
		''' Unlike the other fields, this one has no initializer, so it starts as Nothing until
		''' UnitNum's getter fills it, and EmitDefaultValue:=False leaves it out of the output while
		''' it is Nothing. Its column name recurs in the DataTable attribute and in
		''' ParentUnitNumFieldName, and its contract name recurs in ParentUnitNumPropertyName and
		''' the UnitNum setter, so a rename has to touch all four places.
		''' </summary>
		<DataField("personalumbrella_num")>
		<DataMember(name:="PersonalUmbrellaNum", EmitDefaultValue:=False)>
		Protected m_PersonalUmbrellaNum As IdValue
		''' <summary>
		''' Read and written through PackagePartNum, which implements IPDetObjWithPackagePartNum. A
		''' value of 0 is the Int32 default, so it is omitted when serialized and reads back as 0 on
		''' the other side.
		''' </summary>
		<DataField("packagepart_num")>
		<DataMember(name:="PackagePartNum", EmitDefaultValue:=False)>
		Protected m_PackagePartNum As Int32
		''' <summary>
		''' Int32 id fields such as this one start at 0, and EmitDefaultValue:=False drops 0 from
		''' the output. A reader therefore cannot tell an explicit 0 from a member that was never
		''' sent; both arrive as 0.
		''' </summary>
		<DataField("policytype_id")>
		<DataMember(name:="PolicyTypeId", EmitDefaultValue:=False)>
		Protected m_PolicyTypeId As Int32
		''' <summary>
		''' Decimal amounts follow the same rule: 0D is left out, while a value such as 125.50D is
		''' written. When the element is missing, deserialization leaves the field at 0D with no
		''' callback needed.
		''' </summary>
		<DataField("premium_annual")>
		<DataMember(name:="PremiumAnnual", EmitDefaultValue:=False)>
		Protected m_PremiumAnnual As System.Decimal
		<DataField("accept_excessuim")>
		<DataMember(name:="AcceptExcessUnderinsured", EmitDefaultValue:=False)>
		Protected m_AcceptExcessUnderinsured As Boolean
		<DataField("accept_excessum")>
		<DataMember(name:="AcceptExcessUninsured", EmitDefaultValue:=False)>
		Protected m_AcceptExcessUninsured As Boolean
		<DataField("basiccoveragectr")>
		<DataMember(name:="BasicCoverageConsentToRate", EmitDefaultValue:=False)>
		Protected m_BasicCoverageConsentToRate As Int32
		''' <summary>
		''' String fields start as String.Empty only when the object is built with New.
		''' DataContractSerializer creates objects without running field initializers, so
		''' OnDeserializedMethod re-applies String.Empty for any member that was absent from the
		''' input.
		''' </summary>
		<DataField("basiccoveragectrdscr")>
		<DataMember(name:="BasicCoverageConsentToRateDescription", EmitDefaultValue:=False)>
		Protected m_BasicCoverageConsentToRateDescription As String = String.Empty
		<DataField("basiccoverageirf")>
		<DataMember(name:="BasicCoverageIndividualRiskFiling", EmitDefaultValue:=False)>
		Protected m_BasicCoverageIndividualRiskFiling As Int32
		<DataField("basiccoverageirfdscr")>
		<DataMember(name:="BasicCoverageIndividualRiskFilingDescription", EmitDefaultValue:=False)>
		Protected m_BasicCoverageIndividualRiskFilingDescription As String = String.Empty
		''' <summary>
		''' The Boolean flags here and below default to False, which is never written to the output.
		''' Only True values appear in serialized data.
		''' </summary>
		<DataField("consenttorate")>
		<DataMember(name:="ConsentToRate", EmitDefaultValue:=False)>
		Protected m_ConsentToRate As Boolean
		<DataField("consenttorateprofessional")>
		<DataMember(name:="ConsentToRateProfessional", EmitDefaultValue:=False)>
		Protected m_ConsentToRateProfessional As Boolean
		''' <summary>
		''' The four consent-to-rate coverage strings, split into basic and professional pairs, are
		''' free text. This class does not check their content; it only normalizes blank values
		''' around serialization.
		''' </summary>
		<DataField("ctr_cov_eliminated_basic")>
		<DataMember(name:="ConsentToRateCoverageEliminatedBasic", EmitDefaultValue:=False)>
		Protected m_ConsentToRateCoverageEliminatedBasic As String = String.Empty
		<DataField("ctr_cov_eliminated_professional")>
		<DataMember(name:="ConsentToRateCoverageEliminatedProfessional", EmitDefaultValue:=False)>
		Protected m_ConsentToRateCoverageEliminatedProfessional As String = String.Empty
		<DataField("ctr_cov_involved_basic")>
		<DataMember(name:="ConsentToRateCoverageInvolvedBasic", EmitDefaultValue:=False)>
		Protected m_ConsentToRateCoverageInvolvedBasic As String = String.Empty
		<DataField("ctr_cov_involved_professional")>
		<DataMember(name:="ConsentToRateCoverageInvolvedProfessional", EmitDefaultValue:=False)>
		Protected m_ConsentToRateCoverageInvolvedProfessional As String = String.Empty
		<DataField("excessum_liability_id")>
		<DataMember(name:="ExcessUninsuredLiabilityId", EmitDefaultValue:=False)>
		Protected m_ExcessUninsuredLiabilityId As Int32
		<DataField("excessum_higherlimit")>
		<DataMember(name:="ExcessUninsuredHigherLimit", EmitDefaultValue:=False)>
		Protected m_ExcessUninsuredHigherLimit As String = String.Empty
		<DataField("guaranty_fund")>
		<DataMember(name:="GuarantyFund", EmitDefaultValue:=False)>
		Protected m_GuarantyFund As System.Decimal
		''' <summary>
		''' HigherLimit is held as a String, not a number, so blank and whitespace-only values take
		''' part in the null/empty normalization during serialization.
		''' </summary>
		<DataField("higher_limit")>
		<DataMember(name:="HigherLimit", EmitDefaultValue:=False)>
		Protected m_HigherLimit As String = String.Empty
		<DataField("individualriskfiling")>
		<DataMember(name:="IndividualRiskFiling", EmitDefaultValue:=False)>
		Protected m_IndividualRiskFiling As Boolean
		<DataField("individualriskfilingprofessional")>
		<DataMember(name:="IndividualRiskFilingProfessional", EmitDefaultValue:=False)>
		Protected m_IndividualRiskFilingProfessional As Boolean
		<DataField("inspection_fee_amount")>
		<DataMember(name:="InspectionFeeAmount", EmitDefaultValue:=False)>
		Protected m_InspectionFeeAmount As System.Decimal
		<DataField("inspectionfeetype_id")>
		<DataMember(name:="InspectionFeeTypeId", EmitDefaultValue:=False)>
		Protected m_InspectionFeeTypeId As Int32
		''' <summary>
		''' Prorata values are Decimal, so fractions such as 0.5D survive serialization exactly.
		''' Only an exact 0D is omitted.
		''' </summary>
		<DataField("irf_prorata")>
		<DataMember(name:="IndividualRiskFilingProrata", EmitDefaultValue:=False)>
		Protected m_IndividualRiskFilingProrata As System.Decimal
		<DataField("irf_prorata_professional")>
		<DataMember(name:="IndividualRiskFilingProrataProfessional", EmitDefaultValue:=False)>
		Protected m_IndividualRiskFilingProrataProfessional As System.Decimal
		<DataField("liability_id")>
		<DataMember(name:="LiabilityId", EmitDefaultValue:=False)>
		Protected m_LiabilityId As Int32
		<DataField("loss_history")>
		<DataMember(name:="LossHistory", EmitDefaultValue:=False)>
		Protected m_LossHistory As Boolean
		<DataField("package_credit")>
		<DataMember(name:="PackageCredit", EmitDefaultValue:=False)>
		Protected m_PackageCredit As Boolean
		<DataField("prior_carrier")>
		<DataMember(name:="PriorCarrier", EmitDefaultValue:=False)>
		Protected m_PriorCarrier As Boolean
		''' <summary>
		''' PriorLosses is a count-like Int32 next to the PriorCarrier and LossHistory Booleans. No
		''' relationship among the three is enforced in this class.
		''' </summary>
		<DataField("prior_losses")>
		<DataMember(name:="PriorLosses", EmitDefaultValue:=False)>
		Protected m_PriorLosses As Int32
		<DataField("professionalliabilityctr")>
		<DataMember(name:="ProfessionalLiabilityConsentToRate", EmitDefaultValue:=False)>
		Protected m_ProfessionalLiabilityConsentToRate As Int32
		<DataField("professionalliabilityctrdscr")>
		<DataMember(name:="ProfessionalLiabilityConsentToRateDescription", EmitDefaultValue:=False)>
		Protected m_ProfessionalLiabilityConsentToRateDescription As String = String.Empty
		<DataField("professionalliabilityirf")>
		<DataMember(name:="ProfessionalLiabilityIndividualRiskFiling", EmitDefaultValue:=False)>
		Protected m_ProfessionalLiabilityIndividualRiskFiling As Int32
		<DataField("professionalliabilityirfdscr")>
		<DataMember(name:="ProfessionalLiabilityIndividualRiskFilingDescription", EmitDefaultValue:=False)>
		Protected m_ProfessionalLiabilityIndividualRiskFilingDescription As String = String.Empty
		<DataField("programtype_id")>
		<DataMember(name:="ProgramTypeId", EmitDefaultValue:=False)>
		Protected m_ProgramTypeId As Int32
		<DataField("reinstatement_fee_amount")>
		<DataMember(name:="ReinstatementFeeAmount", EmitDefaultValue:=False)>
		Protected m_ReinstatementFeeAmount As System.Decimal
		<DataField("selfinsuredretention_credit")>
		<DataMember(name:="SelfInsuredRetentionCredit", EmitDefaultValue:=False)>
		Protected m_SelfInsuredRetentionCredit As System.Decimal
		''' <summary>
		''' Several premium figures are kept side by side (written, change written, full term,
		''' normal, guaranteed rate period, basic policy). None of them is computed from another
		''' here; each is set and read independently.
		''' </summary>
		<DataField("premium_chg_written")>
		<DataMember(name:="PremiumChangeWritten", EmitDefaultValue:=False)>
		Protected m_PremiumChangeWritten As System.Decimal
		<DataField("premium_fullterm")>
		<DataMember(name:="PremiumFullterm", EmitDefaultValue:=False)>
		Protected m_PremiumFullterm As System.Decimal
		<DataField("premium_guaranteed_rate_period")>
		<DataMember(name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False)>
		Protected m_PremiumGuaranteedRatePeriod As System.Decimal
		<DataField("premium_normal")>
		<DataMember(name:="PremiumNormal", EmitDefaultValue:=False)>
		Protected m_PremiumNormal As System.Decimal
		<DataField("premium_normal_professional")>
		<DataMember(name:="PremiumNormalProfessional", EmitDefaultValue:=False)>
		Protected m_PremiumNormalProfessional As System.Decimal
		<DataField("premium_written")>
		<DataMember(name:="PremiumWritten", EmitDefaultValue:=False)>
		Protected m_PremiumWritten As System.Decimal
		<DataField("rewrite_fee_amount")>
		<DataMember(name:="RewriteFeeAmount", EmitDefaultValue:=False)>
		Protected m_RewriteFeeAmount As System.Decimal
		<DataField("reinstatementfeetype_id")>
		<DataMember(name:="ReinstatementFeeTypeId", EmitDefaultValue:=False)>
		Protected m_ReinstatementFeeTypeId As Int32
		<DataField("reject_excessuim")>
		<DataMember(name:="RejectExcessUnderinsured", EmitDefaultValue:=False)>
		Protected m_RejectExcessUnderinsured As Boolean
		<DataField("reject_excessum")>
		<DataMember(name:="RejectExcessUninsured", EmitDefaultValue:=False)>
		Protected m_RejectExcessUninsured As Boolean
		<DataField("rewritefeetype_id")>
		<DataMember(name:="RewriteFeeTypeId", EmitDefaultValue:=False)>
		Protected m_RewriteFeeTypeId As Int32
		<DataField("territory_id")>
		<DataMember(name:="TerritoryId", EmitDefaultValue:=False)>
		Protected m_TerritoryId As Int32
		<DataField("territory_num")>
		<DataMember(name:="TerritoryNum", EmitDefaultValue:=False)>
		Protected m_TerritoryNum As Int32
		<DataField("stat_territory")>
		<DataMember(name:="StatisticalTerritory", EmitDefaultValue:=False)>
		Protected m_StatisticalTerritory As Int32
		<DataField("figa")>
		<DataMember(name:="FloridaInsuranceGuarantyAssociation", EmitDefaultValue:=False)>
		Protected m_FloridaInsuranceGuarantyAssociation As Boolean
		<DataField("figa_six")>
		<DataMember(name:="FloridaInsuranceGuarantyAssociationSix", EmitDefaultValue:=False)>
		Protected m_FloridaInsuranceGuarantyAssociationSix As Boolean
		<DataField("figa_seven")>
		<DataMember(name:="FloridaInsuranceGuarantyAssociationSeven", EmitDefaultValue:=False)>
		Protected m_FloridaInsuranceGuarantyAssociationSeven As Boolean
		<DataField("territory_name")>
		<DataMember(name:="TerritoryName", EmitDefaultValue:=False)>
		Protected m_TerritoryName As String = String.Empty
		<DataField("territorycode_userentry")>
		<DataMember(name:="TerritoryCodeUserEntry", EmitDefaultValue:=False)>
		Protected m_TerritoryCodeUserEntry As Int32
		''' <summary>
		''' The XML is stored and passed on as an opaque string with no parsing here. A value of
		''' only whitespace is blanked during serialization, like the other strings.
		''' </summary>
		<DataField("extendedproperties_xml")>
		<DataMember(name:="ExtendedPropertiesXml", EmitDefaultValue:=False)>
		Protected m_ExtendedPropertiesXml As String = String.Empty
		<DataField("premium_basic_policy")>
		<DataMember(name:="PremiumBasicPolicy", EmitDefaultValue:=False)>
		Protected m_PremiumBasicPolicy As System.Decimal
		<DataField("higherlimit_manualpremium")>
		<DataMember(name:="HigherLimitManualPremium", EmitDefaultValue:=False)>
		Protected m_HigherLimitManualPremium As System.Decimal
		''' <summary>
		''' The contract name ExcessUMHigherLimitManualPremium differs in style from the
		''' ExcessUninsured names used elsewhere, so a client has to match the DataMember text
		''' exactly rather than infer it.
		''' </summary>
		<DataField("excessum_higherlimit_manualpremium")>
		<DataMember(name:="ExcessUMHigherLimitManualPremium", EmitDefaultValue:=False)>
		Protected m_ExcessUMHigherLimitManualPremium As System.Decimal
		<DataField("umuim_liabilitylimit_id")>
		<DataMember(name:="UMUIMLiabilityLimitId", EmitDefaultValue:=False)>
		Protected m_UMUIMLiabilityLimitId As Int32

		''' <summary>
		''' This field and m_UploadedPolicy carry DataMember but no DataField. Every field above has
		''' both, so these two travel in serialized data without a column mapping.
		''' </summary>
		<DataMember(name:="ValidateForUpload", EmitDefaultValue:=False)>
		Protected m_ValidateForUpload As Boolean
		<DataMember(name:="UploadedPolicy", EmitDefaultValue:=False)>
		Protected m_UploadedPolicy As Boolean
#End Region
#Region "Interface Methods"
		Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
			Return "PersonalUmbrellaNum"
		End Function

		''' <summary>
		''' Returns the column name that the DataField attribute on m_PersonalUmbrellaNum uses; it
		''' is also the third entry of the DataTable column array.
		''' </summary>
		Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
			Return "personalumbrella_num"
		End Function

		''' <summary>
		''' This method is reached through an interface inherited by one of the two interfaces the
		''' class declares. Its body is empty, so the passed parent data changes no field of this
		''' object.
		''' </summary>
		Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
		End Sub

#End Region
#Region "Class Interface"

		''' <summary>
		''' The getter never returns Nothing: when the field is Nothing it stores a new IdValue
		''' directly, bypassing SetFieldValue, and returns it. The first read after construction or
		''' deserialization therefore changes the field, and from then on the IdValue is serialized.
		''' </summary>
		Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
			Get
				If m_PersonalUmbrellaNum Is Nothing Then
					m_PersonalUmbrellaNum = New IdValue()
				End If
				Return m_PersonalUmbrellaNum
			End Get
			Set
				' The name passed here is "PersonalUmbrellaNum", not "UnitNum", which matches what
				' ParentUnitNumPropertyName returns.
				SetFieldValue(Of IdValue)(m_PersonalUmbrellaNum, value, "PersonalUmbrellaNum", True)
			End Set
		End Property
		''' <summary>
		''' This is the only property besides UnitNum that implements an interface member; every
		''' other property is plain.
		''' </summary>
		Public Property PackagePartNum As Int32 Implements IPDetObjWithPackagePartNum.PackagePartNum
			Get
				Return m_PackagePartNum
			End Get
			Set
				SetFieldValue(Of Int32)(m_PackagePartNum, value, "PackagePartNum", True)
			End Set
		End Property
		''' <summary>
		''' Every setter in this class passes the field, the new value, the contract-member name and
		''' True to SetFieldValue. A new property should copy this pattern so it behaves like the
		''' rest.
		''' </summary>
		Public Property PolicyTypeId As Int32
			Get
				Return m_PolicyTypeId
			End Get
			Set
				SetFieldValue(Of Int32)(m_PolicyTypeId, value, "PolicyTypeId", True)
			End Set
		End Property
		''' <summary>
		''' The getter returns the stored value unchanged; no premium property rounds or derives
		''' anything.
		''' </summary>
		Public Property PremiumAnnual As System.Decimal
			Get
				Return m_PremiumAnnual
			End Get
			Set
				SetFieldValue(Of System.Decimal)(m_PremiumAnnual, value, "PremiumAnnual", True)
			End Set
		End Property
		Public Property AcceptExcessUnderinsured As Boolean
			Get
				Return m_AcceptExcessUnderinsured
			End Get
			Set
				SetFieldValue(Of Boolean)(m_AcceptExcessUnderinsured, value, "AcceptExcessUnderinsured", True)
			End Set
		End Property
		Public Property AcceptExcessUninsured As Boolean
			Get
				Return m_AcceptExcessUninsured
			End Get
			Set
				SetFieldValue(Of Boolean)(m_AcceptExcessUninsured, value, "AcceptExcessUninsured", True)
			End Set
		End Property
		Public Property BasicCoverageConsentToRate As Int32
			Get
				Return m_BasicCoverageConsentToRate
			End Get
			Set
				SetFieldValue(Of Int32)(m_BasicCoverageConsentToRate, value, "BasicCoverageConsentToRate", True)
			End Set
		End Property
		''' <summary>
		''' A caller may assign Nothing or whitespace through this setter. After the object is
		''' serialized, the field reads back as String.Empty instead.
		''' </summary>
		Public Property BasicCoverageConsentToRateDescription As String
			Get
				Return m_BasicCoverageConsentToRateDescription
			End Get
			Set
				SetFieldValue(Of String)(m_BasicCoverageConsentToRateDescription, value, "BasicCoverageConsentToRateDescription", True)
			End Set
		End Property
		Public Property BasicCoverageIndividualRiskFiling As Int32
			Get
				Return m_BasicCoverageIndividualRiskFiling
			End Get
			Set
				SetFieldValue(Of Int32)(m_BasicCoverageIndividualRiskFiling, value, "BasicCoverageIndividualRiskFiling", True)
			End Set
		End Property
		Public Property BasicCoverageIndividualRiskFilingDescription As String
			Get
				Return m_BasicCoverageIndividualRiskFilingDescription
			End Get
			Set
				SetFieldValue(Of String)(m_BasicCoverageIndividualRiskFilingDescription, value, "BasicCoverageIndividualRiskFilingDescription", True)
			End Set
		End Property
		Public Property ConsentToRate As Boolean
			Get
				Return m_ConsentToRate
			End Get
			Set
				SetFieldValue(Of Boolean)(m_ConsentToRate, value, "ConsentToRate", True)
			End Set
		End Property
		Public Property ConsentToRateProfessional As Boolean
			Get
				Return m_ConsentToRateProfessional
			End Get
			Set
				SetFieldValue(Of Boolean)(m_ConsentToRateProfessional, value, "ConsentToRateProfessional", True)
			End Set
		End Property
		Public Property ConsentToRateCoverageEliminatedBasic As String
			Get
				Return m_ConsentToRateCoverageEliminatedBasic
			End Get
			Set
				SetFieldValue(Of String)(m_ConsentToRateCoverageEliminatedBasic, value, "ConsentToRateCoverageEliminatedBasic", True)
			End Set
		End Property
		Public Property ConsentToRateCoverageEliminatedProfessional As String
			Get
				Return m_ConsentToRateCoverageEliminatedProfessional
			End Get
			Set
				SetFieldValue(Of String)(m_ConsentToRateCoverageEliminatedProfessional, value, "ConsentToRateCoverageEliminatedProfessional", True)
			End Set
		End Property
		Public Property ConsentToRateCoverageInvolvedBasic As String
			Get
				Return m_ConsentToRateCoverageInvolvedBasic
			End Get
			Set
				SetFieldValue(Of String)(m_ConsentToRateCoverageInvolvedBasic, value, "ConsentToRateCoverageInvolvedBasic", True)
			End Set
		End Property
		Public Property ConsentToRateCoverageInvolvedProfessional As String
			Get
				Return m_ConsentToRateCoverageInvolvedProfessional
			End Get
			Set
				SetFieldValue(Of String)(m_ConsentToRateCoverageInvolvedProfessional, value, "ConsentToRateCoverageInvolvedProfessional", True)
			End Set
		End Property
		Public Property ExcessUninsuredLiabilityId As Int32
			Get
				Return m_ExcessUninsuredLiabilityId
			End Get
			Set
				SetFieldValue(Of Int32)(m_ExcessUninsuredLiabilityId, value, "ExcessUninsuredLiabilityId", True)
			End Set
		End Property
		Public Property ExcessUninsuredHigherLimit As String
			Get
				Return m_ExcessUninsuredHigherLimit
			End Get
			Set
				SetFieldValue(Of String)(m_ExcessUninsuredHigherLimit, value, "ExcessUninsuredHigherLimit", True)
			End Set
		End Property
		Public Property GuarantyFund As System.Decimal
			Get
				Return m_GuarantyFund
			End Get
			Set
				SetFieldValue(Of System.Decimal)(m_GuarantyFund, value, "GuarantyFund", True)
			End Set
		End Property
		''' <summary>
		''' Because HigherLimit is a string, a numeric limit has to be formatted by the caller; this
		''' class does not parse or validate it.
		''' </summary>
		Public Property HigherLimit As String
			Get
				Return m_HigherLimit
			End Get
			Set
				SetFieldValue(Of String)(m_HigherLimit, value, "HigherLimit", True)
			End Set
		End Property
		Public Property IndividualRiskFiling As Boolean
			Get
				Return m_IndividualRiskFiling
			End Get
			Set
				SetFieldValue(Of Boolean)(m_IndividualRiskFiling, value, "IndividualRiskFiling", True)
			End Set
		End Property
		Public Property IndividualRiskFilingProfessional As Boolean
			Get
				Return m_IndividualRiskFilingProfessional
			End Get
			Set
				SetFieldValue(Of Boolean)(m_IndividualRiskFilingProfessional, value, "IndividualRiskFilingProfessional", True)
			End Set
		End Property
		Public Property InspectionFeeAmount As System.Decimal
			Get
				Return m_InspectionFeeAmount
			End Get
			Set
				SetFieldValue(Of System.Decimal)(m_InspectionFeeAmount, value, "InspectionFeeAmount", True)
			End Set
		End Property
		Public Property InspectionFeeTypeId As Int32
			Get
				Return m_InspectionFeeTypeId
			End Get
			Set
				SetFieldValue(Of Int32)(m_InspectionFeeTypeId, value, "InspectionFeeTypeId", True)
			End Set
		End Property
		Public Property IndividualRiskFilingProrata As System.Decimal
			Get
				Return m_IndividualRiskFilingProrata
			End Get
			Set
				SetFieldValue(Of System.Decimal)(m_IndividualRiskFilingProrata, value, "IndividualRiskFilingProrata", True)
			End Set
		End Property
		Public Property IndividualRiskFilingProrataProfessional As System.Decimal
			Get
				Return m_IndividualRiskFilingProrataProfessional
			End Get
			Set
				SetFieldValue(Of System.Decimal)(m_IndividualRiskFilingProrataProfessional, value, "IndividualRiskFilingProrataProfessional", True)
			End Set
		End Property
		Public Property LiabilityId As Int32
			Get
				Return m_LiabilityId
			End Get
			Set
				SetFieldValue(Of Int32)(m_LiabilityId, value, "LiabilityId", True)
			End Set
		End Property
		Public Property LossHistory As Boolean
			Get
				Return m_LossHistory
			End Get
			Set
				SetFieldValue(Of Boolean)(m_LossHistory, value, "LossHistory", True)
			End Set
		End Property
		Public Property PackageCredit As Boolean
			Get
				Return m_PackageCredit
			End Get
			Set
				SetFieldValue(Of Boolean)(m_PackageCredit, value, "PackageCredit", True)
			End Set
		End Property
		Public Property PriorCarrier As Boolean
			Get
				Return m_PriorCarrier
			End Get
			Set
				SetFieldValue(Of Boolean)(m_PriorCarrier, value, "PriorCarrier", True)
			End Set
		End Property
		Public Property PriorLosses As Int32
			Get
				Return m_PriorLosses
			End Get
			Set
				SetFieldValue(Of Int32)(m_PriorLosses, value, "PriorLosses", True)
			End Set
		End Property
		Public Property ProfessionalLiabilityConsentToRate As Int32
			Get
				Return m_ProfessionalLiabilityConsentToRate
			End Get
			Set
				SetFieldValue(Of Int32)(m_ProfessionalLiabilityConsentToRate, value, "ProfessionalLiabilityConsentToRate", True)
			End Set
		End Property
		Public Property ProfessionalLiabilityConsentToRateDescription As String
			Get
				Return m_ProfessionalLiabilityConsentToRateDescription
			End Get
			Set
				SetFieldValue(Of String)(m_ProfessionalLiabilityConsentToRateDescription, value, "ProfessionalLiabilityConsentToRateDescription", True)
			End Set
		End Property
		Public Property ProfessionalLiabilityIndividualRiskFiling As Int32
			Get
				Return m_ProfessionalLiabilityIndividualRiskFiling
			End Get
			Set
				SetFieldValue(Of Int32)(m_ProfessionalLiabilityIndividualRiskFiling, value, "ProfessionalLiabilityIndividualRiskFiling", True)
			End Set
		End Property
		Public Property ProfessionalLiabilityIndividualRiskFilingDescription As String
			Get
				Return m_ProfessionalLiabilityIndividualRiskFilingDescription
			End Get
			Set
				SetFieldValue(Of String)(m_ProfessionalLiabilityIndividualRiskFilingDescription, value, "ProfessionalLiabilityIndividualRiskFilingDescription", True)
			End Set
		End Property
		Public Property ProgramTypeId As Int32
			Get
				Return m_ProgramTypeId
			End Get
			Set
				SetFieldValue(Of Int32)(m_ProgramTypeId, value, "ProgramTypeId", True)
			End Set
		End Property
		Public Property ReinstatementFeeAmount As System.Decimal
			Get
				Return m_ReinstatementFeeAmount
			End Get
			Set
				SetFieldValue(Of System.Decimal)(m_ReinstatementFeeAmount, value, "ReinstatementFeeAmount", True)
			End Set
		End Property
		Public Property SelfInsuredRetentionCredit As System.Decimal
			Get
				Return m_SelfInsuredRetentionCredit
			End Get
			Set
				SetFieldValue(Of System.Decimal)(m_SelfInsuredRetentionCredit, value, "SelfInsuredRetentionCredit", True)
			End Set
		End Property
		''' <summary>
		''' PremiumChangeWritten accepts negative values as readily as positive ones. Only 0D is
		''' treated specially, by being omitted from the output.
		''' </summary>
		Public Property PremiumChangeWritten As System.Decimal
			Get
				Return m_PremiumChangeWritten
			End Get
			Set
				SetFieldValue(Of System.Decimal)(m_PremiumChangeWritten, value, "PremiumChangeWritten", True)
			End Set
		End Property
		Public Property PremiumFullterm As System.Decimal
			Get
				Return m_PremiumFullterm
			End Get
			Set
				SetFieldValue(Of System.Decimal)(m_PremiumFullterm, value, "PremiumFullterm", True)
			End Set
		End Property
		Public Property PremiumGuaranteedRatePeriod As System.Decimal
			Get
				Return m_PremiumGuaranteedRatePeriod
			End Get
			Set
				SetFieldValue(Of System.Decimal)(m_PremiumGuaranteedRatePeriod, value, "PremiumGuaranteedRatePeriod", True)
			End Set
		End Property
		Public Property PremiumNormal As System.Decimal
			Get
				Return m_PremiumNormal
			End Get
			Set
				SetFieldValue(Of System.Decimal)(m_PremiumNormal, value, "PremiumNormal", True)
			End Set
		End Property
		Public Property PremiumNormalProfessional As System.Decimal
			Get
				Return m_PremiumNormalProfessional
			End Get
			Set
				SetFieldValue(Of System.Decimal)(m_PremiumNormalProfessional, value, "PremiumNormalProfessional", True)
			End Set
		End Property
		Public Property PremiumWritten As System.Decimal
			Get
				Return m_PremiumWritten
			End Get
			Set
				SetFieldValue(Of System.Decimal)(m_PremiumWritten, value, "PremiumWritten", True)
			End Set
		End Property
		Public Property RewriteFeeAmount As System.Decimal
			Get
				Return m_RewriteFeeAmount
			End Get
			Set
				SetFieldValue(Of System.Decimal)(m_RewriteFeeAmount, value, "RewriteFeeAmount", True)
			End Set
		End Property
		Public Property ReinstatementFeeTypeId As Int32
			Get
				Return m_ReinstatementFeeTypeId
			End Get
			Set
				SetFieldValue(Of Int32)(m_ReinstatementFeeTypeId, value, "ReinstatementFeeTypeId", True)
			End Set
		End Property
		Public Property RejectExcessUnderinsured As Boolean
			Get
				Return m_RejectExcessUnderinsured
			End Get
			Set
				SetFieldValue(Of Boolean)(m_RejectExcessUnderinsured, value, "RejectExcessUnderinsured", True)
			End Set
		End Property
		Public Property RejectExcessUninsured As Boolean
			Get
				Return m_RejectExcessUninsured
			End Get
			Set
				SetFieldValue(Of Boolean)(m_RejectExcessUninsured, value, "RejectExcessUninsured", True)
			End Set
		End Property
		Public Property RewriteFeeTypeId As Int32
			Get
				Return m_RewriteFeeTypeId
			End Get
			Set
				SetFieldValue(Of Int32)(m_RewriteFeeTypeId, value, "RewriteFeeTypeId", True)
			End Set
		End Property
		''' <summary>
		''' The territory properties set their fields independently; changing TerritoryId leaves
		''' TerritoryNum, StatisticalTerritory and TerritoryName as they were.
		''' </summary>
		Public Property TerritoryId As Int32
			Get
				Return m_TerritoryId
			End Get
			Set
				SetFieldValue(Of Int32)(m_TerritoryId, value, "TerritoryId", True)
			End Set
		End Property
		Public Property TerritoryNum As Int32
			Get
				Return m_TerritoryNum
			End Get
			Set
				SetFieldValue(Of Int32)(m_TerritoryNum, value, "TerritoryNum", True)
			End Set
		End Property
		Public Property StatisticalTerritory As Int32
			Get
				Return m_StatisticalTerritory
			End Get
			Set
				SetFieldValue(Of Int32)(m_StatisticalTerritory, value, "StatisticalTerritory", True)
			End Set
		End Property
		Public Property FloridaInsuranceGuarantyAssociation As Boolean
			Get
				Return m_FloridaInsuranceGuarantyAssociation
			End Get
			Set
				SetFieldValue(Of Boolean)(m_FloridaInsuranceGuarantyAssociation, value, "FloridaInsuranceGuarantyAssociation", True)
			End Set
		End Property
		Public Property FloridaInsuranceGuarantyAssociationSix As Boolean
			Get
				Return m_FloridaInsuranceGuarantyAssociationSix
			End Get
			Set
				SetFieldValue(Of Boolean)(m_FloridaInsuranceGuarantyAssociationSix, value, "FloridaInsuranceGuarantyAssociationSix", True)
			End Set
		End Property
		Public Property FloridaInsuranceGuarantyAssociationSeven As Boolean
			Get
				Return m_FloridaInsuranceGuarantyAssociationSeven
			End Get
			Set
				SetFieldValue(Of Boolean)(m_FloridaInsuranceGuarantyAssociationSeven, value, "FloridaInsuranceGuarantyAssociationSeven", True)
			End Set
		End Property
		''' <summary>
		''' TerritoryName is one of the twelve strings the callbacks handle, so adding another
		''' string property means adding matching lines in all three callback methods.
		''' </summary>
		Public Property TerritoryName As String
			Get
				Return m_TerritoryName
			End Get
			Set
				SetFieldValue(Of String)(m_TerritoryName, value, "TerritoryName", True)
			End Set
		End Property
		Public Property TerritoryCodeUserEntry As Int32
			Get
				Return m_TerritoryCodeUserEntry
			End Get
			Set
				SetFieldValue(Of Int32)(m_TerritoryCodeUserEntry, value, "TerritoryCodeUserEntry", True)
			End Set
		End Property
		''' <summary>
		''' The stored XML text is returned exactly as assigned, except that a whitespace-only value
		''' becomes String.Empty once the object has been serialized.
		''' </summary>
		Public Property ExtendedPropertiesXml As String
			Get
				Return m_ExtendedPropertiesXml
			End Get
			Set
				SetFieldValue(Of String)(m_ExtendedPropertiesXml, value, "ExtendedPropertiesXml", True)
			End Set
		End Property
		Public Property PremiumBasicPolicy As System.Decimal
			Get
				Return m_PremiumBasicPolicy
			End Get
			Set
				SetFieldValue(Of System.Decimal)(m_PremiumBasicPolicy, value, "PremiumBasicPolicy", True)
			End Set
		End Property
		Public Property HigherLimitManualPremium As System.Decimal
			Get
				Return m_HigherLimitManualPremium
			End Get
			Set
				SetFieldValue(Of System.Decimal)(m_HigherLimitManualPremium, value, "HigherLimitManualPremium", True)
			End Set
		End Property
		Public Property ExcessUMHigherLimitManualPremium As System.Decimal
			Get
				Return m_ExcessUMHigherLimitManualPremium
			End Get
			Set
				SetFieldValue(Of System.Decimal)(m_ExcessUMHigherLimitManualPremium, value, "ExcessUMHigherLimitManualPremium", True)
			End Set
		End Property
		Public Property UMUIMLiabilityLimitId As Int32
			Get
				Return m_UMUIMLiabilityLimitId
			End Get
			Set
				SetFieldValue(Of Int32)(m_UMUIMLiabilityLimitId, value, "UMUIMLiabilityLimitId", True)
			End Set
		End Property

		''' <summary>
		''' This setter declares its parameter explicitly as value As Boolean. It still routes
		''' through SetFieldValue exactly like the implicit-parameter setters.
		''' </summary>
		Public Property ValidateForUpload As Boolean
			Get
				Return m_ValidateForUpload
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(m_ValidateForUpload, value, "ValidateForUpload", True)
			End Set
		End Property
		''' <summary>
		''' UploadedPolicy, like ValidateForUpload, is serialized through DataMember but has no
		''' DataField mapping.
		''' </summary>
		Public Property UploadedPolicy As Boolean
			Get
				Return m_UploadedPolicy
			End Get
			Set
				SetFieldValue(Of Boolean)(m_UploadedPolicy, value, "UploadedPolicy", True)
			End Set
		End Property
#End Region
#Region "Data Contract Methods"
		''' <summary>
		''' Runs just before DataContractSerializer writes this object. Each blank string becomes
		''' Nothing, so EmitDefaultValue:=False drops it instead of writing an empty element. For
		''' example, a TerritoryName of "   " becomes Nothing here and is not written at all.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			' IsNullOrWhiteSpace is true for Nothing, for "" and for whitespace-only text, so all
			' three cases are omitted from the output alike.
			If String.IsNullOrWhiteSpace(m_BasicCoverageConsentToRateDescription) Then m_BasicCoverageConsentToRateDescription = Nothing
			If String.IsNullOrWhiteSpace(m_BasicCoverageIndividualRiskFilingDescription) Then m_BasicCoverageIndividualRiskFilingDescription = Nothing
			If String.IsNullOrWhiteSpace(m_ConsentToRateCoverageEliminatedBasic) Then m_ConsentToRateCoverageEliminatedBasic = Nothing
			If String.IsNullOrWhiteSpace(m_ConsentToRateCoverageEliminatedProfessional) Then m_ConsentToRateCoverageEliminatedProfessional = Nothing
			If String.IsNullOrWhiteSpace(m_ConsentToRateCoverageInvolvedBasic) Then m_ConsentToRateCoverageInvolvedBasic = Nothing
			If String.IsNullOrWhiteSpace(m_ConsentToRateCoverageInvolvedProfessional) Then m_ConsentToRateCoverageInvolvedProfessional = Nothing
			If String.IsNullOrWhiteSpace(m_ExcessUninsuredHigherLimit) Then m_ExcessUninsuredHigherLimit = Nothing
			If String.IsNullOrWhiteSpace(m_HigherLimit) Then m_HigherLimit = Nothing
			If String.IsNullOrWhiteSpace(m_ProfessionalLiabilityConsentToRateDescription) Then m_ProfessionalLiabilityConsentToRateDescription = Nothing
			If String.IsNullOrWhiteSpace(m_ProfessionalLiabilityIndividualRiskFilingDescription) Then m_ProfessionalLiabilityIndividualRiskFilingDescription = Nothing
			If String.IsNullOrWhiteSpace(m_TerritoryName) Then m_TerritoryName = Nothing
			' The same twelve fields, in the same order, appear in all three callbacks. Keep the
			' lists identical when adding or removing a string field.
			If String.IsNullOrWhiteSpace(m_ExtendedPropertiesXml) Then m_ExtendedPropertiesXml = Nothing
		End Sub

		''' <summary>
		''' Runs after writing to put String.Empty back, so callers never see Nothing through the
		''' properties. The original whitespace is not restored: a TerritoryName of "   " reads as
		''' "" after serializing.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			' Only Nothing is replaced. Non-blank values were never changed in
			' OnSerializingMethod, so they pass through untouched.
			If m_BasicCoverageConsentToRateDescription Is Nothing Then m_BasicCoverageConsentToRateDescription = String.Empty
			If m_BasicCoverageIndividualRiskFilingDescription Is Nothing Then m_BasicCoverageIndividualRiskFilingDescription = String.Empty
			If m_ConsentToRateCoverageEliminatedBasic Is Nothing Then m_ConsentToRateCoverageEliminatedBasic = String.Empty
			If m_ConsentToRateCoverageEliminatedProfessional Is Nothing Then m_ConsentToRateCoverageEliminatedProfessional = String.Empty
			If m_ConsentToRateCoverageInvolvedBasic Is Nothing Then m_ConsentToRateCoverageInvolvedBasic = String.Empty
			If m_ConsentToRateCoverageInvolvedProfessional Is Nothing Then m_ConsentToRateCoverageInvolvedProfessional = String.Empty
			If m_ExcessUninsuredHigherLimit Is Nothing Then m_ExcessUninsuredHigherLimit = String.Empty
			If m_HigherLimit Is Nothing Then m_HigherLimit = String.Empty
			If m_ProfessionalLiabilityConsentToRateDescription Is Nothing Then m_ProfessionalLiabilityConsentToRateDescription = String.Empty
			If m_ProfessionalLiabilityIndividualRiskFilingDescription Is Nothing Then m_ProfessionalLiabilityIndividualRiskFilingDescription = String.Empty
			If m_TerritoryName Is Nothing Then m_TerritoryName = String.Empty
			If m_ExtendedPropertiesXml Is Nothing Then m_ExtendedPropertiesXml = String.Empty
		End Sub

		''' <summary>
		''' Runs after reading. Members omitted by the sender, and so left as Nothing because field
		''' initializers did not run, are reset to String.Empty.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			' For example, a record serialized with a blank description arrives without that
			' element, the field is Nothing at this point, and this line makes the property return
			' "".
			If m_BasicCoverageConsentToRateDescription Is Nothing Then m_BasicCoverageConsentToRateDescription = String.Empty
			If m_BasicCoverageIndividualRiskFilingDescription Is Nothing Then m_BasicCoverageIndividualRiskFilingDescription = String.Empty
			If m_ConsentToRateCoverageEliminatedBasic Is Nothing Then m_ConsentToRateCoverageEliminatedBasic = String.Empty
			If m_ConsentToRateCoverageEliminatedProfessional Is Nothing Then m_ConsentToRateCoverageEliminatedProfessional = String.Empty
			If m_ConsentToRateCoverageInvolvedBasic Is Nothing Then m_ConsentToRateCoverageInvolvedBasic = String.Empty
			If m_ConsentToRateCoverageInvolvedProfessional Is Nothing Then m_ConsentToRateCoverageInvolvedProfessional = String.Empty
			If m_ExcessUninsuredHigherLimit Is Nothing Then m_ExcessUninsuredHigherLimit = String.Empty
			If m_HigherLimit Is Nothing Then m_HigherLimit = String.Empty
			If m_ProfessionalLiabilityConsentToRateDescription Is Nothing Then m_ProfessionalLiabilityConsentToRateDescription = String.Empty
			If m_ProfessionalLiabilityIndividualRiskFilingDescription Is Nothing Then m_ProfessionalLiabilityIndividualRiskFilingDescription = String.Empty
			If m_TerritoryName Is Nothing Then m_TerritoryName = String.Empty
			' After this callback all twelve string fields are non-null, matching the state of an
			' object built with New.
			If m_ExtendedPropertiesXml Is Nothing Then m_ExtendedPropertiesXml = String.Empty
		End Sub

#End Region

	End Class
End Namespace
