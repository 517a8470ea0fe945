' Declares the stored and serialized state of a PolicyLevel record: the table row identified by
' policy_id, policyimage_num and policylevel_num. It holds rating flags, lookup type ids, premium
' and discount amounts, credit and incident scores, filing data, attached sub-objects and child
' collections. Each scalar field that maps to a column carries a DataField attribute naming that
' column, and a DataMember attribute giving its name in the data contract. Most DataMember
' attributes set EmitDefaultValue to False, so False, zero and Nothing are left out of serialized
' output and read back as the same defaults. The KnownType list lets the DataContractSerializer
' accept each listed type wherever a member's declared type does not name it exactly.
Imports System.Xml.Serialization
Imports Diamond.Common.Objects.UserMessage

Namespace Objects.Policy

    <System.Serializable()> _
    <System.Runtime.Serialization.KnownType(GetType(Coverage))> _
    <System.Runtime.Serialization.KnownType(GetType(ScheduledCoverage))> _
    <System.Runtime.Serialization.KnownType(GetType(CoverageRatingVersion))> _
    <System.Runtime.Serialization.KnownType(GetType(InsuranceScore))> _
    <System.Runtime.Serialization.KnownType(GetType(HouseholdMember))> _
    <System.Runtime.Serialization.KnownType(GetType(RatingComments))> _
    <System.Runtime.Serialization.KnownType(GetType(AdditionalInformation))> _
    <System.Runtime.Serialization.KnownType(GetType(AdditionalInterest))> _
    <System.Runtime.Serialization.KnownType(GetType(PolicyUnderwriting))> _
    <System.Runtime.Serialization.KnownType(GetType(AccidentViolation))> _
    <System.Runtime.Serialization.KnownType(GetType(OtherMembersHousehold))> _
    <System.Runtime.Serialization.KnownType(GetType(PolicyAgencyFlag))> _
    <System.Runtime.Serialization.KnownType(GetType(PrintingControl))> _
    <System.Runtime.Serialization.KnownType(GetType(NoticeAndQuestionnaire))> _
    <System.Runtime.Serialization.KnownType(GetType(ScheduledPersonsADDCov))> _
    <System.Runtime.Serialization.KnownType(GetType(Modifier))> _
    <System.Runtime.Serialization.KnownType(GetType(PolicyForm))> _
    <System.Runtime.Serialization.KnownType(GetType(ScheduledItem))> _
    <System.Runtime.Serialization.KnownType(GetType(LossHistory))> _
    <System.Runtime.Serialization.KnownType(GetType(Exclusion))> _
    <System.Runtime.Serialization.KnownType(GetType(Motor))> _
    <System.Runtime.Serialization.KnownType(GetType(GoodStudentQuestionnaire))> _
    <System.Runtime.Serialization.KnownType(GetType(ApplicationExcessRate))> _
    <System.Runtime.Serialization.KnownType(GetType(AdverseUnderwriting))> _
    <System.Runtime.Serialization.KnownType(GetType(HypotheticalCoverage))> _
    <System.Runtime.Serialization.KnownType(GetType(IRPM))> _
    <System.Runtime.Serialization.KnownType(GetType(MultipleCarrier))> _
    <System.Runtime.Serialization.KnownType(GetType(PolicyDocument))> _
    <System.Runtime.Serialization.KnownType(GetType(UnderwritingException))> _
    <System.Runtime.Serialization.KnownType(GetType(OptionalCoverage))> _
    <System.Runtime.Serialization.KnownType(GetType(APlusResults))> _
    <System.Runtime.Serialization.KnownType(GetType(ScheduledPersonalPropertyCoverage))> _
    <System.Runtime.Serialization.KnownType(GetType(UnscheduledPersonalPropertyCoverage))> _
    <System.Runtime.Serialization.KnownType(GetType(InlandMarineCoverage))> _
    <System.Runtime.Serialization.KnownType(GetType(PolicyDetailFee))> _
    <System.Runtime.Serialization.KnownType(GetType(UnderlyingPolicyNumber))> _
    <System.Runtime.Serialization.KnownType(GetType(ProfessionalLiability))> _
    <System.Runtime.Serialization.KnownType(GetType(ClassCode))> _
    <System.Runtime.Serialization.KnownType(GetType(PolicyInfo))> _
    <System.Runtime.Serialization.KnownType(GetType(PersonalLiability))> _
    <System.Runtime.Serialization.KnownType(GetType(ExcessLimit))> _
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.ThirdParty.ChoicePointTransmission))> _
    <System.Runtime.Serialization.KnownType(GetType(ExperienceRating))> _
    <System.Runtime.Serialization.KnownType(GetType(ScheduledRating))> _
    <System.Runtime.Serialization.KnownType(GetType(RenewalOffer))> _
    <System.Runtime.Serialization.KnownType(GetType(InclusionExclusion))> _
    <System.Runtime.Serialization.KnownType(GetType(PolicyModification))> _
    <System.Runtime.Serialization.KnownType(GetType(AutoSymbolDescription))> _
    <System.Runtime.Serialization.KnownType(GetType(CommissionContribution))> _
    <System.Runtime.Serialization.KnownType(GetType(AutoSymbol))> _
    <System.Runtime.Serialization.KnownType(GetType(WorkersCompensationForResidenceEmployees))> _
    <System.Runtime.Serialization.KnownType(GetType(ClassificationCode))> _
    <System.Runtime.Serialization.KnownType(GetType(GLClassification))> _
    <System.Runtime.Serialization.KnownType(GetType(ThirdPartyDesignee))> _
    <System.Runtime.Serialization.KnownType(GetType(ProblemPolicyAccount))> _
    <System.Runtime.Serialization.KnownType(GetType(ApprovalRule))> _
    <System.Runtime.Serialization.KnownType(GetType(PolicyImageAgentReview))> _
    <System.Runtime.Serialization.KnownType(GetType(LossRatio))> _
    <System.Runtime.Serialization.KnownType(GetType(StudentAwayAtSchool))> _
    <System.Runtime.Serialization.KnownType(GetType(Breakout))> _
    <System.Runtime.Serialization.KnownType(GetType(BreakoutDetails))> _
    <System.Runtime.Serialization.KnownType(GetType(TieringInformation))> _
    <System.Runtime.Serialization.KnownType(GetType(PolicyLevelAdditionalInterestListLink))> _
    <System.Runtime.Serialization.KnownType(GetType(PolicyPromo))> _
    <System.Runtime.Serialization.KnownType(GetType(PilotHistory))> _
    <System.Runtime.Serialization.KnownType(GetType(Condition))> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Diamond.Common.Attributes.DataTable("Connection_Company", "PolicyLevel", "", New String() {"policy_id", "policyimage_num", "policylevel_num"})> _
    Partial Public Class PolicyLevel
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithUnitNum, _
                   Interfaces.IPDetObjWithModifiers, _
                   Interfaces.IPDetObjWithPackagePartNum, _
                   Interfaces.IPDetObjWithCoverages, _
                   Interfaces.ICoverageDefaultPlanRiskWithCoverages

#Region "Variables"

        ' Added CoverageDefaultPlanApplied indicator to
        '           keep track of whether or not Coverage Default
        '           Plan is applied to a Coverage on the Policy.
        <Diamond.Common.Attributes.DataField("coverage_default_plan_applied")> _
        <System.Runtime.Serialization.DataMember(Name:="CoverageDefaultPlanApplied", EmitDefaultValue:=False)> _
        Protected m_CoverageDefaultPlanApplied As Boolean

        ''' <summary>
        ''' Holds the policylevel_num column, one of the three key columns named in the class's
        ''' DataTable attribute, so together with policy_id and policyimage_num it identifies the
        ''' row. It is typed IdValue rather than Integer. With EmitDefaultValue False it is left out
        ''' of serialized output when it holds its type's default.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("policylevel_num")> _
        <System.Runtime.Serialization.DataMember(Name:="PolicyLevelNum", EmitDefaultValue:=False)> _
        Protected m_PolicyLevelNum As IdValue

        ''' <summary>
        ''' Stores the packagepart_num column. The class implements IPDetObjWithPackagePartNum, so
        ''' callers that work through that interface reach this value. A value of 0 is not written
        ''' to the wire, and a reader that finds the member absent gets 0 back.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("packagepart_num")> _
        <System.Runtime.Serialization.DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' Lookup id stored as a plain Integer, so nothing in this declaration checks it against
        ''' any list of valid ids. As with the other Integer ids here, 0 is both the unset value and
        ''' the value left off the wire, so an id of 0 cannot be told apart from "not sent".
        ''' </summary>
        <Diamond.Common.Attributes.DataField("policytype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="PolicyTypeId", EmitDefaultValue:=False)> _
        Protected m_PolicyTypeId As Integer

        <Diamond.Common.Attributes.DataField("packagetype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="PackageTypeId", EmitDefaultValue:=False)> _
        Protected m_PackageTypeId As Integer

        ''' <summary>
        ''' Integer rank kept separately from the AACS score fields and from the InsuranceScore
        ''' collection declared below; nothing in these declarations keeps them in step.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("insurance_score_credit_level_rank")> _
        <System.Runtime.Serialization.DataMember(Name:="InsuranceScoreCreditLevelRank", EmitDefaultValue:=False)> _
        Protected m_InsuranceScoreCreditLevelRank As Integer

        ''' <summary>
        ''' Form type lookup id. It is independent of HOFormId, which has its own hoform_id column
        ''' below, so the two can hold different values.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("formtype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="FormTypeId", EmitDefaultValue:=False)> _
        Protected m_FormTypeId As Integer

        <Diamond.Common.Attributes.DataField("coveragetype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="CoverageTypeId", EmitDefaultValue:=False)> _
        Protected m_CoverageTypeId As Integer

        ''' <summary>
        ''' Fee type id, paired by name with PolicyFeeAmount below. Each is persisted and serialized
        ''' on its own, and no code here requires a type when an amount is set.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("policyfeetype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="PolicyFeeTypeId", EmitDefaultValue:=False)> _
        Protected m_PolicyFeeTypeId As Integer

        <Diamond.Common.Attributes.DataField("diamondlevel_id")> _
        <System.Runtime.Serialization.DataMember(Name:="DiamondLevelId", EmitDefaultValue:=False)> _
        Protected m_DiamondLevelId As Integer

        ''' <summary>
        ''' Stored in hoform_id and serialized as HOFormId, with the capitalisation given. Data
        ''' contract names are case sensitive, so clients must match it exactly.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("hoform_id")> _
        <System.Runtime.Serialization.DataMember(Name:="HOFormId", EmitDefaultValue:=False)> _
        Protected m_HOFormId As Integer

        ''' <summary>
        ''' Boolean flag; False is the default, so only True values appear in serialized output.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("facultative_reinsurance")> _
        <System.Runtime.Serialization.DataMember(Name:="FacultativeReinsurance", EmitDefaultValue:=False)> _
        Protected m_FacultativeReinsurance As Boolean

        ''' <summary>
        ''' The column name is is_contractors_enhancement, but the contract name adds "Endorsement".
        ''' The same pattern applies to the two manufacturer flags below, so the database and wire
        ''' names cannot be derived from each other.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("is_contractors_enhancement")> _
        <System.Runtime.Serialization.DataMember(Name:="IsContractorsEnhancementEndorsement", EmitDefaultValue:=False)> _
        Protected m_IsContractorsEnhancementEndorsement As Boolean

        <Diamond.Common.Attributes.DataField("is_manufacturers_enhancement")> _
        <System.Runtime.Serialization.DataMember(Name:="IsManufacturersEnhancementEndorsement", EmitDefaultValue:=False)> _
        Protected m_IsManufacturersEnhancementEndorsement As Boolean

        <Diamond.Common.Attributes.DataField("is_foodmanufacturers_enhancement")> _
        <System.Runtime.Serialization.DataMember(Name:="IsFoodManufacturersEnhancementEndorsement", EmitDefaultValue:=False)> _
        Protected m_IsFoodManufacturersEnhancementEndorsement As Boolean

        ''' <summary>
        ''' Stored flag kept apart from the ScheduledRating data and from ScheduledRatingCredibility
        ''' further down. Setting it does not by itself change either of them.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("qualifies_for_scheduled_rating")> _
        <System.Runtime.Serialization.DataMember(Name:="QualifiesForScheduledRating", EmitDefaultValue:=False)> _
        Protected m_QualifiesForScheduledRating As Boolean

        ''' <summary>
        ''' Fleet flag whose companion IsFleetRateOverridden is declared further down. Both are
        ''' plain columns, and these declarations enforce no ordering or link between them.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("fleet_rate")> _
        <System.Runtime.Serialization.DataMember(Name:="FleetRate", EmitDefaultValue:=False)> _
        Protected m_FleetRate As Boolean

        ''' <summary>
        ''' Maps the prior_carrier column to the contract name HavePriorCarrier. The PriorCarrier
        ''' sub-object declared below has no column of its own, so this Boolean is the only
        ''' prior-carrier value stored in this row.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("prior_carrier")> _
        <System.Runtime.Serialization.DataMember(Name:="HavePriorCarrier", EmitDefaultValue:=False)> _
        Protected m_HavePriorCarrier As Boolean

        ''' <summary>
        ''' Boolean column named loss_history. It is separate from the LossHistory type in the
        ''' KnownType list and from the m_LossHistories collection declared below; the contract name
        ''' LossHistory refers to this flag.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("loss_history")> _
        <System.Runtime.Serialization.DataMember(Name:="LossHistory", EmitDefaultValue:=False)> _
        Protected m_LossHistory As Boolean

        <Diamond.Common.Attributes.DataField("maximum_credit_applied_chk")> _
        <System.Runtime.Serialization.DataMember(Name:="MaximumCreditAppliedCheck", EmitDefaultValue:=False)> _
        Protected m_MaximumCreditAppliedCheck As Boolean

        ''' <summary>
        ''' FloridaRecoupment and FloridaRecoupmentFive further down are independent columns. Each
        ''' is its own Boolean, and nothing here makes one imply the other.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("florida_recoupment")> _
        <System.Runtime.Serialization.DataMember(Name:="FloridaRecoupment", EmitDefaultValue:=False)> _
        Protected m_FloridaRecoupment As Boolean

        ''' <summary>
        ''' The Figa, FigaSix, FigaSeven, FigaNine and FigaTwelve flags each map to a separate
        ''' column and serialize separately. Any number of them may be True at once.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("figa")> _
        <System.Runtime.Serialization.DataMember(Name:="Figa", EmitDefaultValue:=False)> _
        Protected m_Figa As Boolean

        <Diamond.Common.Attributes.DataField("figa_six")> _
        <System.Runtime.Serialization.DataMember(Name:="FigaSix", EmitDefaultValue:=False)> _
        Protected m_FigaSix As Boolean

        <Diamond.Common.Attributes.DataField("figa_seven")> _
        <System.Runtime.Serialization.DataMember(Name:="FigaSeven", EmitDefaultValue:=False)> _
        Protected m_FigaSeven As Boolean

        <Diamond.Common.Attributes.DataField("figa_nine")> _
        <System.Runtime.Serialization.DataMember(Name:="FigaNine", EmitDefaultValue:=False)> _
        Protected m_FigaNine As Boolean

        <Diamond.Common.Attributes.DataField("florida_recoupment_five")> _
        <System.Runtime.Serialization.DataMember(Name:="FloridaRecoupmentFive", EmitDefaultValue:=False)> _
        Protected m_FloridaRecoupmentFive As Boolean

        <Diamond.Common.Attributes.DataField("employee_discount")> _
        <System.Runtime.Serialization.DataMember(Name:="EmployeeDiscount", EmitDefaultValue:=False)> _
        Protected m_EmployeeDiscount As Boolean

        <Diamond.Common.Attributes.DataField("enhancement_endorsement")> _
        <System.Runtime.Serialization.DataMember(Name:="EnhancementEndorsement", EmitDefaultValue:=False)> _
        Protected m_EnhancementEndorsement As Boolean

        ''' <summary>
        ''' Decimal amount. A value of exactly 0 is omitted on the wire, so a reader cannot
        ''' distinguish a zero constant from one that was never sent.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("expenseconstant")> _
        <System.Runtime.Serialization.DataMember(Name:="ExpenseConstant", EmitDefaultValue:=False)> _
        Protected m_ExpenseConstant As Decimal

        ''' <summary>
        ''' Amount that goes with PolicyFeeTypeId. Because Decimal zero is omitted, a fee of 0.00
        ''' and no fee look the same after serialization.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("policy_fee_amount")> _
        <System.Runtime.Serialization.DataMember(Name:="PolicyFeeAmount", EmitDefaultValue:=False)> _
        Protected m_PolicyFeeAmount As Decimal

        <Diamond.Common.Attributes.DataField("programtype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="ProgramTypeId", EmitDefaultValue:=False)> _
        Protected m_ProgramTypeId As Integer

        ''' <summary>
        ''' FarmSizeTypeId and FarmTypeId are separate lookup ids. Either may be 0 while the other
        ''' is set.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("farmsizetype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="FarmSizeTypeId", EmitDefaultValue:=False)> _
        Protected m_FarmSizeTypeId As Integer

        <Diamond.Common.Attributes.DataField("farmtype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="FarmTypeId", EmitDefaultValue:=False)> _
        Protected m_FarmTypeId As Integer

        <Diamond.Common.Attributes.DataField("select_market_credit")> _
        <System.Runtime.Serialization.DataMember(Name:="SelectMarketCredit", EmitDefaultValue:=False)> _
        Protected m_SelectMarketCredit As Boolean

        ''' <summary>
        ''' MultiLineDiscountAuto is a Boolean, but MultiLineDiscount below is a Decimal amount in
        ''' its own column. They are two stored values rather than a flag and its amount.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("multiline_discount_auto")> _
        <System.Runtime.Serialization.DataMember(Name:="MultiLineDiscountAuto", EmitDefaultValue:=False)> _
        Protected m_MultiLineDiscountAuto As Boolean

        <Diamond.Common.Attributes.DataField("package_credit")> _
        <System.Runtime.Serialization.DataMember(Name:="PackageCredit", EmitDefaultValue:=False)> _
        Protected m_PackageCredit As Boolean

        ''' <summary>
        ''' Decimal amount in the multiline_discount column, unlike the Boolean discount and credit
        ''' flags around it.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("multiline_discount")> _
        <System.Runtime.Serialization.DataMember(Name:="MultiLineDiscount", EmitDefaultValue:=False)> _
        Protected m_MultiLineDiscount As Decimal

        <Diamond.Common.Attributes.DataField("company_discount")> _
        <System.Runtime.Serialization.DataMember(Name:="CompanyDiscount", EmitDefaultValue:=False)> _
        Protected m_CompanyDiscount As Boolean

        <Diamond.Common.Attributes.DataField("aggregateliabilityincrementtype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="AggregateLiabilityIncrementTypeId", EmitDefaultValue:=False)> _
        Protected m_AggregateLiabilityIncrementTypeId As Integer

        ''' <summary>
        ''' Decimal amount. A discount of 0 is not written on serialization and deserializes back to
        ''' 0.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("premium_discount")> _
        <System.Runtime.Serialization.DataMember(Name:="PremiumDiscount", EmitDefaultValue:=False)> _
        Protected m_PremiumDiscount As Decimal

        <Diamond.Common.Attributes.DataField("limitedperilscategorytype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="LimitedPerilsCategoryTypeId", EmitDefaultValue:=False)> _
        Protected m_LimitedPerilsCategoryTypeId As Integer

        ''' <summary>
        ''' Credibility value stored as Decimal. AdditionalScheduledRatingCredibilityFactor below is
        ''' a separate column, and nothing here combines the two.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("scheduled_rating_credibility")> _
        <System.Runtime.Serialization.DataMember(Name:="ScheduledRatingCredibility", EmitDefaultValue:=False)> _
        Protected m_ScheduledRatingCredibility As Decimal

        ''' <summary>
        ''' Decimal amount. As with the other Decimal members, 0 is left off the wire.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("save_up_to_amount")> _
        <System.Runtime.Serialization.DataMember(Name:="SaveUpToAmount", EmitDefaultValue:=False)> _
        Protected m_SaveUpToAmount As Decimal

        <Diamond.Common.Attributes.DataField("additional_scheduled_rating_credibility_factor")> _
        <System.Runtime.Serialization.DataMember(Name:="AdditionalScheduledRatingCredibilityFactor", EmitDefaultValue:=False)> _
        Protected m_AdditionalScheduledRatingCredibilityFactor As Decimal

        ''' <summary>
        ''' Maps the premium_fullterm column to the contract name FulltermPremium. The written
        ''' premium and change in written premium are stored separately in premium_written and
        ''' premium_chg_written.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("premium_fullterm")> _
        <System.Runtime.Serialization.DataMember(Name:="FulltermPremium", EmitDefaultValue:=False)> _
        Protected m_FulltermPremium As Decimal

        ''' <summary>
        ''' Deductible lookup id. It is stored independently of any coverage in m_Coverages.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("deductiblepertype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="DeductiblePerTypeId", EmitDefaultValue:=False)> _
        Protected m_DeductiblePerTypeId As Integer

        <Diamond.Common.Attributes.DataField("federal_employee")> _
        <System.Runtime.Serialization.DataMember(Name:="FederalEmployee", EmitDefaultValue:=False)> _
        Protected m_FederalEmployee As Boolean

        ''' <summary>
        ''' Boolean that is only emitted when True. A client reading a payload where it is absent
        ''' sees False.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("unacceptable_risk")> _
        <System.Runtime.Serialization.DataMember(Name:="UnacceptableRisk", EmitDefaultValue:=False)> _
        Protected m_UnacceptableRisk As Boolean

        <Diamond.Common.Attributes.DataField("roadside_membership")> _
        <System.Runtime.Serialization.DataMember(Name:="RoadsideMembership", EmitDefaultValue:=False)> _
        Protected m_RoadsideMembership As Boolean

        <Diamond.Common.Attributes.DataField("persistency")> _
        <System.Runtime.Serialization.DataMember(Name:="Persistency", EmitDefaultValue:=False)> _
        Protected m_Persistency As Boolean

        <Diamond.Common.Attributes.DataField("good_driver_policy")> _
        <System.Runtime.Serialization.DataMember(Name:="GoodDriverPolicy", EmitDefaultValue:=False)> _
        Protected m_GoodDriverPolicy As Boolean

        <Diamond.Common.Attributes.DataField("auto_home")> _
        <System.Runtime.Serialization.DataMember(Name:="AutoHome", EmitDefaultValue:=False)> _
        Protected m_AutoHome As Boolean

        <Diamond.Common.Attributes.DataField("fewer_autos")> _
        <System.Runtime.Serialization.DataMember(Name:="FewerAutos", EmitDefaultValue:=False)> _
        Protected m_FewerAutos As Boolean

        <Diamond.Common.Attributes.DataField("expanded_authority")> _
        <System.Runtime.Serialization.DataMember(Name:="ExpandedAuthority", EmitDefaultValue:=False)> _
        Protected m_ExpandedAuthority As Boolean

        ''' <summary>
        ''' The anniversary credit is held as three columns: this flag, AnniversaryCreditDate and
        ''' IsAnniversaryCreditDateOverridden. None of these declarations sets the date or the
        ''' override flag when this flag changes.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("anniversary_credit")> _
        <System.Runtime.Serialization.DataMember(Name:="AnniversaryCredit", EmitDefaultValue:=False)> _
        Protected m_AnniversaryCredit As Boolean

        ''' <summary>
        ''' Date typed InsDateTime. It is omitted from serialized output when it holds its type's
        ''' default, so an unset date does not travel.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("anniversary_credit_date")> _
        <System.Runtime.Serialization.DataMember(Name:="AnniversaryCreditDate", EmitDefaultValue:=False)> _
        Protected m_AnniversaryCreditDate As InsDateTime

        ''' <summary>
        ''' Override marker for AnniversaryCreditDate, stored in its own column and serialized only
        ''' when True.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("is_anniversary_credit_date_overridden")> _
        <System.Runtime.Serialization.DataMember(Name:="IsAnniversaryCreditDateOverridden", EmitDefaultValue:=False)> _
        Protected m_IsAnniversaryCreditDateOverridden As Boolean

        <Diamond.Common.Attributes.DataField("renewal_credit")> _
        <System.Runtime.Serialization.DataMember(Name:="RenewalCredit", EmitDefaultValue:=False)> _
        Protected m_RenewalCredit As Boolean

        <Diamond.Common.Attributes.DataField("paid_in_full_credit")> _
        <System.Runtime.Serialization.DataMember(Name:="PaidInFullCredit", EmitDefaultValue:=False)> _
        Protected m_PaidInFullCredit As Boolean

        <Diamond.Common.Attributes.DataField("mexico_coverage")> _
        <System.Runtime.Serialization.DataMember(Name:="MexicoCoverage", EmitDefaultValue:=False)> _
        Protected m_MexicoCoverage As Boolean

        <Diamond.Common.Attributes.DataField("is_proxycard_returned")> _
        <System.Runtime.Serialization.DataMember(Name:="IsProxyCardReturned", EmitDefaultValue:=False)> _
        Protected m_IsProxyCardReturned As Boolean

        ''' <summary>
        ''' Tier lookup id. It is separate from the TieringInformation sub-object declared below,
        ''' which has no column in this row.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("tiertype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="TierTypeId", EmitDefaultValue:=False)> _
        Protected m_TierTypeId As Integer

        <Diamond.Common.Attributes.DataField("liabilityoption_id")> _
        <System.Runtime.Serialization.DataMember(Name:="LiabilityOptionId", EmitDefaultValue:=False)> _
        Protected m_LiabilityOptionId As Integer

        <Diamond.Common.Attributes.DataField("entitytype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="EntityTypeId", EmitDefaultValue:=False)> _
        Protected m_EntityTypeId As Integer

        ''' <summary>
        ''' ExtendedAuthority is its own column, independent of ExpandedAuthority above; the two
        ''' flags can differ.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("extended_authority")> _
        <System.Runtime.Serialization.DataMember(Name:="ExtendedAuthority", EmitDefaultValue:=False)> _
        Protected m_ExtendedAuthority As Boolean

        ''' <summary>
        ''' The AACS values span several members. This id, the string score, the numeric score and
        ''' the three incident scores are stored columns, while AacsDisplayName has no DataField and
        ''' is not stored in this row.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("aacs_name_id")> _
        <System.Runtime.Serialization.DataMember(Name:="AacsNameId", EmitDefaultValue:=False)> _
        Protected m_AacsNameId As Integer

        ''' <summary>
        ''' Score kept as text in aacs_creditscore. AacsCreditScoreNumeric keeps an Integer form in
        ''' a separate column, and nothing here converts between them.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("aacs_creditscore")> _
        <System.Runtime.Serialization.DataMember(Name:="AacsCreditScore", EmitDefaultValue:=False)> _
        Protected m_AacsCreditScore As String

        ''' <summary>
        ''' Serialized but carries no DataField, so the table mapping does not read or write it. Its
        ''' value is set or used through other code on this object.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AacsDisplayName", EmitDefaultValue:=False)> _
        Protected m_AacsDisplayName As String

        ''' <summary>
        ''' Integer count. A count of 0 is omitted when serialized and reads back as 0.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("location_count")> _
        <System.Runtime.Serialization.DataMember(Name:="LocationCount", EmitDefaultValue:=False)> _
        Protected m_LocationCount As Integer

        ''' <summary>
        ''' PremiumWritten and PremiumChgWritten are separate Decimal columns. Neither is computed
        ''' from the other in these declarations.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("premium_written")> _
        <System.Runtime.Serialization.DataMember(Name:="PremiumWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumWritten As Decimal

        <Diamond.Common.Attributes.DataField("premium_chg_written")> _
        <System.Runtime.Serialization.DataMember(Name:="PremiumChgWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumChgWritten As Decimal

        ''' <summary>
        ''' EmployeesFullTime, EmployeesPartTime1To40Days and EmployeesPartTime41To179Days are three
        ''' separate counts. For example, 5, 2 and 1 are stored as given, and no total is formed
        ''' here. NumberOfEmployees below is its own column.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("employees_fulltime")> _
        <System.Runtime.Serialization.DataMember(Name:="EmployeesFullTime", EmitDefaultValue:=False)> _
        Protected m_EmployeesFullTime As Integer

        <Diamond.Common.Attributes.DataField("employees_parttime_1_40_days")> _
        <System.Runtime.Serialization.DataMember(Name:="EmployeesPartTime1To40Days", EmitDefaultValue:=False)> _
        Protected m_EmployeesPartTime1To40Days As Integer

        ''' <summary>
        ''' The column name spells the band as 41_179_days, while the contract name uses
        ''' 41To179Days. A mapping to either must use that exact text.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("employees_parttime_41_179_days")> _
        <System.Runtime.Serialization.DataMember(Name:="EmployeesPartTime41To179Days", EmitDefaultValue:=False)> _
        Protected m_EmployeesPartTime41To179Days As Integer

        <Diamond.Common.Attributes.DataField("months_rate")> _
        <System.Runtime.Serialization.DataMember(Name:="MonthsRate", EmitDefaultValue:=False)> _
        Protected m_MonthsRate As Boolean

        ''' <summary>
        ''' Decimal limit. It is omitted on the wire when 0, like the other Decimal members.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("aggregate_limit")> _
        <System.Runtime.Serialization.DataMember(Name:="AggregateLimit", EmitDefaultValue:=False)> _
        Protected m_AggregateLimit As Decimal

        ''' <summary>
        ''' Its own column. Nothing in these declarations links it to the three employee band counts
        ''' above.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("number_of_employees")> _
        <System.Runtime.Serialization.DataMember(Name:="NumberOfEmployees", EmitDefaultValue:=False)> _
        Protected m_NumberOfEmployees As Integer

        <Diamond.Common.Attributes.DataField("has_state_federal_filings")> _
        <System.Runtime.Serialization.DataMember(Name:="HasStateFederalFilings", EmitDefaultValue:=False)> _
        Protected m_HasStateFederalFilings As Boolean

        <Diamond.Common.Attributes.DataField("is_church_extender")> _
        <System.Runtime.Serialization.DataMember(Name:="ChurchExtender", EmitDefaultValue:=False)> _
        Protected m_ChurchExtender As Boolean

        <Diamond.Common.Attributes.DataField("is_brands_and_labels")> _
        <System.Runtime.Serialization.DataMember(Name:="BrandsAndLabels", EmitDefaultValue:=False)> _
        Protected m_BrandsAndLabels As Boolean

        ''' <summary>
        ''' This member and a few others below are indented differently. The indentation has no
        ''' effect; the attributes still apply to the field that follows them.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("is_molten_material")> _
       <System.Runtime.Serialization.DataMember(Name:="MoltenMaterial", EmitDefaultValue:=False)> _
       Protected m_MoltenMaterial As Boolean

        ''' <summary>
        ''' Lookup id. A value of 0 is both the unset state and the one that is not serialized.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("packagemodificationassignmenttype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="PackageModificationAssignmentTypeId", EmitDefaultValue:=False)> _
        Protected m_PackageModificationAssignmentTypeId As Integer

        ''' <summary>
        ''' Unlike most members here, its DataMember does not set EmitDefaultValue to False.
        ''' Serialized output therefore always contains this member, including when it is False.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("is_surcharge_lenience")> _
        <System.Runtime.Serialization.DataMember(Name:="IsSurchargeLenience")> _
        Protected m_IsSurchargeLenience As Boolean

        ''' <summary>
        ''' Grade stored as text. RiskGradeLookupId below stores a lookup id in a separate column,
        ''' and these declarations do not keep the two in step.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("riskgrade")> _
        <System.Runtime.Serialization.DataMember(Name:="RiskGrade", EmitDefaultValue:=False)> _
        Protected m_RiskGrade As String

        ''' <summary>
        ''' The referral data is split across ReferralTypeId, ReferralDscr, ReferralApprovedById,
        ''' ReferralReasonTypeId and ReferralNeeded. Each has its own column, and none is derived
        ''' from another here.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("referraltype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="ReferralTypeId", EmitDefaultValue:=False)> _
        Protected m_ReferralTypeId As Integer

        <Diamond.Common.Attributes.DataField("referral_dscr")> _
        <System.Runtime.Serialization.DataMember(Name:="ReferralDscr", EmitDefaultValue:=False)> _
        Protected m_ReferralDscr As String

        <Diamond.Common.Attributes.DataField("employerbusinesstype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="EmployerBusinessTypeId", EmitDefaultValue:=False)> _
        Protected m_EmployerBusinessTypeId As Integer

        ''' <summary>
        ''' PreviousInsurerId is an id, while CurrentInsuranceCarrierDscr below is free text. Both
        ''' persist, so a carrier may be recorded either way.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("previousinsurer_id")> _
        <System.Runtime.Serialization.DataMember(Name:="PreviousInsurerId", EmitDefaultValue:=False)> _
        Protected m_PreviousInsurerId As Integer

        ''' <summary>
        ''' The column is current_insurance_carrier, but the contract name is
        ''' CurrientInsuranceCarrierDscr, spelled as given. Clients must use that exact name for the
        ''' member to bind.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("current_insurance_carrier")> _
        <System.Runtime.Serialization.DataMember(Name:="CurrientInsuranceCarrierDscr", EmitDefaultValue:=False)> _
        Protected m_CurrentInsuranceCarrierDscr As String

        ''' <summary>
        ''' Maps employer_name to the contract name EmployerNameDscr. It is paired with
        ''' EmployerBusinessTypeId above.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("employer_name")> _
        <System.Runtime.Serialization.DataMember(Name:="EmployerNameDscr", EmitDefaultValue:=False)> _
        Protected m_EmployerNameDscr As String

        ''' <summary>
        ''' InsDateTime value. When it holds its type's default it is not written to serialized
        ''' output.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("current_policy_exp_date")> _
        <System.Runtime.Serialization.DataMember(Name:="CurrentPolicyExpDate", EmitDefaultValue:=False)> _
        Protected m_CurrentPolicyExpDate As InsDateTime

        ''' <summary>
        ''' Decimal premium in current_premium. It is stored independently of FulltermPremium and
        ''' PremiumWritten.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("current_premium")> _
       <System.Runtime.Serialization.DataMember(Name:="CurrentPremium", EmitDefaultValue:=False)> _
       Protected m_CurrentPremium As Decimal

        ''' <summary>
        ''' Text identifier. Nothing on the wire when it is Nothing; otherwise it is serialized as
        ''' given.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("manually_created_client_identifier")> _
     <System.Runtime.Serialization.DataMember(Name:="ManuallyCreatedClientIdentifier", EmitDefaultValue:=False)> _
     Protected m_ManuallyCreatedClientIdentifier As String

        <Diamond.Common.Attributes.DataField("insurancelapsed_id")> _
      <System.Runtime.Serialization.DataMember(Name:="InsuranceLapsedId", EmitDefaultValue:=False)> _
      Protected m_InsuranceLapsedId As Integer

        ''' <summary>
        ''' GroupTypeId stores the lookup id, and GroupTypeDescription below stores a description in
        ''' its own column. Both persist, so the row keeps both values as written.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("grouptype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="GroupTypeId", EmitDefaultValue:=False)> _
        Protected m_GroupTypeId As Integer

        ''' <summary>
        ''' The anniversary rating period is two InsDateTime columns. These declarations impose no
        ''' order between the effective and expiration dates.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("anniversary_rating_effective_date")> _
        <System.Runtime.Serialization.DataMember(Name:="AnniversaryRatingEffectiveDate", EmitDefaultValue:=False)> _
        Protected m_AnniversaryRatingEffectiveDate As InsDateTime

        <Diamond.Common.Attributes.DataField("anniversary_rating_expiration_date")> _
        <System.Runtime.Serialization.DataMember(Name:="AnniversaryRatingExpirationDate", EmitDefaultValue:=False)> _
        Protected m_AnniversaryRatingExpirationDate As InsDateTime

        ''' <summary>
        ''' Integer form of the AACS score, stored separately from the text score in
        ''' AacsCreditScore.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("aacs_credit_score_numeric")> _
        <System.Runtime.Serialization.DataMember(Name:="AacsCreditScoreNumeric", EmitDefaultValue:=False)> _
        Protected m_AacsCreditScoreNumeric As Integer

        ''' <summary>
        ''' The major, minor and claim incident scores are three independent Integer columns. A
        ''' score of 0 is not serialized.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("aacs_major_incident_score")> _
        <System.Runtime.Serialization.DataMember(Name:="AacsMajorIncidentScore", EmitDefaultValue:=False)> _
        Protected m_AacsMajorIncidentScore As Integer

        <Diamond.Common.Attributes.DataField("aacs_minor_incident_score")> _
        <System.Runtime.Serialization.DataMember(Name:="AacsMinorIncidentScore", EmitDefaultValue:=False)> _
        Protected m_AacsMinorIncidentScore As Integer

        <Diamond.Common.Attributes.DataField("aacs_claim_incident_score")> _
        <System.Runtime.Serialization.DataMember(Name:="AacsClaimIncidentScore", EmitDefaultValue:=False)> _
        Protected m_AacsClaimIncidentScore As Integer

        ''' <summary>
        ''' CargoNumber, LiabilityNumber and FileNumber are separate text columns, each omitted on
        ''' the wire when Nothing.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("cargo_number")> _
        <System.Runtime.Serialization.DataMember(Name:="CargoNumber", EmitDefaultValue:=False)> _
        Protected m_CargoNumber As String

        <Diamond.Common.Attributes.DataField("liability_number")> _
        <System.Runtime.Serialization.DataMember(Name:="LiabilityNumber", EmitDefaultValue:=False)> _
        Protected m_LiabilityNumber As String

        <Diamond.Common.Attributes.DataField("file_number")> _
        <System.Runtime.Serialization.DataMember(Name:="FileNumber", EmitDefaultValue:=False)> _
        Protected m_FileNumber As String

        <Diamond.Common.Attributes.DataField("grouptype_dscr")> _
        <System.Runtime.Serialization.DataMember(Name:="GroupTypeDescription", EmitDefaultValue:=False)> _
        Protected m_GroupTypeDescription As String

        <Diamond.Common.Attributes.DataField("is_relocation_only")> _
        <System.Runtime.Serialization.DataMember(Name:="IsRelocationOnly", EmitDefaultValue:=False)> _
        Protected m_IsRelocationOnly As Boolean

        ''' <summary>
        ''' Lookup id stored alongside the text RiskGrade. Both are persisted.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("riskgradelookup_id")> _
       <System.Runtime.Serialization.DataMember(Name:="RiskGradeLookupId", EmitDefaultValue:=False)> _
       Protected m_RiskGradeLookupId As Integer

        ''' <summary>
        ''' Integer limit stored with its companion OverrideFilingLimit below. A limit of 0 is not
        ''' serialized.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("filing_limit")> _
       <System.Runtime.Serialization.DataMember(Name:="FilingLimit", EmitDefaultValue:=False)> _
       Protected m_FilingLimit As Integer

        ''' <summary>
        ''' DOTNumber and DocketNumber are text columns. HasFMCSAFiling below is a separate Boolean,
        ''' and nothing here requires either number when that flag is True.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("dot_number")> _
      <System.Runtime.Serialization.DataMember(Name:="DOTNumber", EmitDefaultValue:=False)> _
      Protected m_DOTNumber As String

        <Diamond.Common.Attributes.DataField("docket_number")> _
       <System.Runtime.Serialization.DataMember(Name:="DocketNumber", EmitDefaultValue:=False)> _
       Protected m_DocketNumber As String

        <Diamond.Common.Attributes.DataField("has_fmcsa_filing")> _
      <System.Runtime.Serialization.DataMember(Name:="HasFMCSAFiling", EmitDefaultValue:=False)> _
      Protected m_HasFMCSAFiling As Boolean

        ''' <summary>
        ''' Boolean paired with FilingLimit. It is only emitted when True.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("override_filing_limit")> _
     <System.Runtime.Serialization.DataMember(Name:="OverrideFilingLimit", EmitDefaultValue:=False)> _
     Protected m_OverrideFilingLimit As Boolean

        ''' <summary>
        ''' Declared as Int16, so it holds values from -32768 to 32767. Assigning a larger Integer,
        ''' such as 40000, through a checked VB conversion throws an OverflowException.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("ratingsourcetype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="RatingSourceTypeId", EmitDefaultValue:=False)> _
        Protected m_RatingSourceTypeId As Int16

        ''' <summary>
        ''' Declared as Byte, so it holds 0 to 255. A computed score of 256 does not fit, and a
        ''' checked VB conversion such as CByte(256) throws an OverflowException. A value of 0 is
        ''' not serialized.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("average_policy_score")> _
        <System.Runtime.Serialization.DataMember(Name:="AveragePolicyScore", EmitDefaultValue:=False)> _
        Protected m_AveragePolicyScore As Byte

        ''' <summary>
        ''' Byte-typed lookup id, limited to 0 through 255. As with the other Byte ids below, 0 is
        ''' the unset value and is omitted when serialized.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("catastropheexposuretype_id")> _
       <System.Runtime.Serialization.DataMember(Name:="CatastropheExposureTypeId", EmitDefaultValue:=False)> _
       Protected m_CatastropheExposureTypeId As Byte

        ''' <summary>
        ''' Byte-typed id, so only values 0 through 255 can be stored.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("referralapprovedby_id")> _
        <System.Runtime.Serialization.DataMember(Name:="ReferralApprovedById", EmitDefaultValue:=False)> _
        Protected m_ReferralApprovedById As Byte

        <Diamond.Common.Attributes.DataField("referralreasontype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="ReferralReasonTypeId", EmitDefaultValue:=False)> _
        Protected m_ReferralReasonTypeId As Byte

        ''' <summary>
        ''' Referral flag, independent of the referral type, reason and approver ids above.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("referral_needed")> _
        <System.Runtime.Serialization.DataMember(Name:="ReferralNeeded", EmitDefaultValue:=False)> _
        Protected m_ReferralNeeded As Boolean

        <Diamond.Common.Attributes.DataField("consent_to_order_ncf")> _
        <System.Runtime.Serialization.DataMember(Name:="ConsentToOrderNCF", EmitDefaultValue:=False)> _
        Protected m_ConsentToOrderNCF As Boolean

        <Diamond.Common.Attributes.DataField("figa_twelve")> _
        <System.Runtime.Serialization.DataMember(Name:="FigaTwelve", EmitDefaultValue:=False)> _
        Protected m_FigaTwelve As Boolean

        ''' <summary>
        ''' DrivecamContractTypeId and DrivecamContractEffectiveDate are separate columns. A type id
        ''' may be stored without a date, and the reverse.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("drivecamcontracttype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="DrivecamContractTypeId", EmitDefaultValue:=False)> _
        Protected m_DrivecamContractTypeId As Integer

        <Diamond.Common.Attributes.DataField("drivecam_contract_eff_date")> _
        <System.Runtime.Serialization.DataMember(Name:="DrivecamContractEffectiveDate", EmitDefaultValue:=False)> _
        Protected m_DrivecamContractEffectiveDate As InsDateTime

        ''' <summary>
        ''' Serialized with no DataField, so it travels in the data contract but is never stored in
        ''' the PolicyLevel row.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CurrentScheduledItemCategory", EmitDefaultValue:=False)> _
        Protected m_CurrentScheduledItemCategory As Integer

        ''' <summary>
        ''' The wind/non-wind and hurricane/non-hurricane splits are four separate Decimal columns.
        ''' These declarations do not require the pairs to add up to any premium total; for example,
        ''' 100 and 250 are stored as given.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("wind_premium")> _
        <System.Runtime.Serialization.DataMember(Name:="WindPremium", EmitDefaultValue:=False)> _
        Protected m_WindPremium As Decimal

        <Diamond.Common.Attributes.DataField("nonwind_premium")> _
        <System.Runtime.Serialization.DataMember(Name:="NonWindPremium", EmitDefaultValue:=False)> _
        Protected m_NonWindPremium As Decimal

        <Diamond.Common.Attributes.DataField("hurricane_premium")> _
        <System.Runtime.Serialization.DataMember(Name:="HurricanePremium", EmitDefaultValue:=False)> _
        Protected m_HurricanePremium As Decimal

        <Diamond.Common.Attributes.DataField("nonhurricane_premium")> _
        <System.Runtime.Serialization.DataMember(Name:="NonHurricanePremium", EmitDefaultValue:=False)> _
        Protected m_NonHurricanePremium As Decimal

        ''' <summary>
        ''' Declared as Int16, so the score range is -32768 to 32767. PredictiveScoreGroupTypeId
        ''' below is a separate Integer column.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("predictive_score")> _
        <System.Runtime.Serialization.DataMember(Name:="PredictiveScore", EmitDefaultValue:=False)> _
        Protected m_PredictiveScore As Int16

        <Diamond.Common.Attributes.DataField("predictivescoregrouptype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="PredictiveScoreGroupTypeId", EmitDefaultValue:=False)> _
        Protected m_PredictiveScoreGroupTypeId As Integer

        ''' <summary>
        ''' Text policy number. It is stored as given, and these declarations do not check it
        ''' against any other policy.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("companion_policy_number")> _
        <System.Runtime.Serialization.DataMember(Name:="CompanionPolicyNumber", EmitDefaultValue:=False)> _
        Protected m_CompanionPolicyNumber As String

        <Diamond.Common.Attributes.DataField("has_physical_address")> _
        <System.Runtime.Serialization.DataMember(Name:="HasPhysicalAddress", EmitDefaultValue:=False)> _
        Protected m_HasPhysicalAddress As Boolean

        ''' <summary>
        ''' Override marker for FleetRate. Only True is written on serialization.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("is_fleet_rate_overridden")> _
        <System.Runtime.Serialization.DataMember(Name:="IsFleetRateOverridden", EmitDefaultValue:=False)> _
        Protected m_IsFleetRateOverridden As Boolean

        ''' <summary>
        ''' Decimal payroll. An amount of 0 is omitted from serialized output.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("payroll_amount")> _
    <System.Runtime.Serialization.DataMember(Name:="PayrollAmount", EmitDefaultValue:=False)> _
    Protected m_PayrollAmount As Decimal

        ''' <summary>
        ''' This reference and the sub-object references below have no DataField, so they are not
        ''' columns of this row. The data contract carries them when they are not Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PersonalAuto", EmitDefaultValue:=False)> _
        Protected m_PersonalAuto As Diamond.Common.Objects.Policy.PersonalAuto

        ''' <summary>
        ''' Integer count stored in its own column, even though it sits among sub-object references
        ''' with no column.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("number_of_self_propelled_autos")> _
        <System.Runtime.Serialization.DataMember(Name:="NumberOfSelfPropelledAutos", EmitDefaultValue:=False)> _
        Protected m_NumberOfSelfPropelledAutos As Integer

        ''' <summary>
        ''' Sub-object reference, serialized only when it is not Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PersonalFarm", EmitDefaultValue:=False)> _
        Protected m_PersonalFarm As Diamond.Common.Objects.Policy.PersonalFarm

        ''' <summary>
        ''' Reference with no column. It is present in serialized output only when it has been set.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ResidenceInfo", EmitDefaultValue:=False)> _
        Protected m_ResidenceInfo As Diamond.Common.Objects.Policy.ResidenceInfo

        ''' <summary>
        ''' Separate from the HavePriorCarrier Boolean above, which is the only prior-carrier value
        ''' stored in this row.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PriorCarrier", EmitDefaultValue:=False)> _
        Protected m_PriorCarrier As Diamond.Common.Objects.Policy.PriorCarrier

        ''' <summary>
        ''' Reference to a BlanketRating object. It is serialized when set and not stored in this
        ''' row's columns.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="BlanketRating", EmitDefaultValue:=False)> _
        Protected m_BlanketRating As BlanketRating

        ''' <summary>
        ''' Single reference. WorkersCompensationForResidenceEmployees also appears in the KnownType
        ''' list, so the serializer accepts that type here.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="WorkersCompensationForResidenceEmployees", EmitDefaultValue:=False)> _
        Protected m_WorkersCompensationForResidenceEmployees As WorkersCompensationForResidenceEmployees

        ''' <summary>
        ''' 62578 Added Logic to support Extension
        ''' </summary>
        <Diamond.Common.Attributes.DataField("rate_no_reports")> _
        <System.Runtime.Serialization.DataMember(Name:="RateNoReports", EmitDefaultValue:=False)> _
        Protected m_RateNoReports As Boolean

        ''' <summary>
        ''' Third-party credit score object. It is separate from the AACS score columns and the
        ''' InsuranceScore collection, and nothing here copies between them.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CreditScore", EmitDefaultValue:=False)> _
        Protected m_CreditScore As Diamond.Common.Objects.ThirdParty.CreditScore

        ''' <summary>
        ''' PrintingControl is also in the KnownType list. The reference is serialized only when it
        ''' is not Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PrintingControl", EmitDefaultValue:=False)> _
        Protected m_PrintingControl As Diamond.Common.Objects.Policy.PrintingControl

        ''' <summary>
        ''' Declared Private rather than Protected, unlike most fields here. Derived classes cannot
        ''' reach it directly; only code inside this class can. The same applies to
        ''' m_PersonalInjuryProtection.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ImportantNotice", EmitDefaultValue:=False)> _
        Private m_ImportantNotice As ImportantNoticePrimary

        ''' <summary>
        ''' Private field, so it is reachable only from code inside this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PersonalInjuryProtection", EmitDefaultValue:=False)> _
        Private m_PersonalInjuryProtection As PersonalInjuryProtection

        ''' <summary>
        ''' Protected reference serialized under FairCredit when set. It has no column in this row.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FairCredit", EmitDefaultValue:=False)> _
        Protected m_FairCredit As FairCredit

        ''' <summary>
        ''' Reference with no DataField. It travels in the data contract and is not mapped to the
        ''' PolicyLevel table.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="UnderwriterReview", EmitDefaultValue:=False)> _
        Protected m_UnderwriterReview As Diamond.Common.Objects.Policy.UnderwriterReview

        ''' <summary>
        ''' The field name is singular, but the contract name is UnscheduledPersonalProperties. The
        ''' type is a single UnscheduledPersonalPropertyCoverage, not a collection.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="UnscheduledPersonalProperties", EmitDefaultValue:=False)> _
        Protected m_UnscheduledPersonalProperty As UnscheduledPersonalPropertyCoverage

        ''' <summary>
        ''' 53994
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PersonalInlandMarine", EmitDefaultValue:=False)> _
        Protected m_PersonalInlandMarine As Diamond.Common.Objects.Policy.PersonalInlandMarine

        ''' <summary>
        ''' Customized Policy Level Tax Address
        ''' </summary>
        ''' <remarks>Property used for Idaho state.</remarks>
        <System.Runtime.Serialization.DataMember(Name:="TaxAddress", EmitDefaultValue:=False)> _
        Protected m_TaxAddress As Address

        ''' <summary>
        ''' Name object for the agent. It is serialized when set, with no column in this row.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AgentName", EmitDefaultValue:=False)> _
        Protected m_AgentName As Name

        ''' <summary>
        ''' Third-party data reference from the ThirdParty namespace. It is serialized only when not
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)> _
        Protected m_ThirdPartyData As Diamond.Common.Objects.ThirdParty.ThirdPartyData

        ''' <summary>
        '''  Customized StudentAway data
        ''' </summary>
        ''' <remarks>Property used for Ohio state.</remarks>
        <System.Runtime.Serialization.DataMember(Name:="StudentAwayData", EmitDefaultValue:=False)> _
        Protected m_StudentAwayData As StudentAwayAtSchool

        ''' <summary>
        ''' Reference with no column. It is serialized under PersonalUmbrella when it has been set.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PersonalUmbrella", EmitDefaultValue:=False)> _
        Protected m_PersonalUmbrella As Diamond.Common.Objects.Policy.PersonalUmbrella

        ''' <summary>
        ''' Unqualified OtherPolicy type. It is serialized when set.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="OtherPolicy", EmitDefaultValue:=False)> _
        Protected m_OtherPolicy As OtherPolicy

        ''' <summary>
        ''' TieringInformation object, kept apart from the TierTypeId column above.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="TieringInformation", EmitDefaultValue:=False)> _
        Protected m_TieringInformation As Diamond.Common.Objects.Policy.TieringInformation

        ''' <summary>
        ''' 71877 added policylevel level renewalOffers
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RenewalOffers", EmitDefaultValue:=False)> _
        Protected m_RenewalOffers As RenewalOffer

        ''' <summary>
        ''' Single CommissionContribution reference. The type is also listed in KnownType, so it
        ''' deserializes where the declared type matches.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CommissionContribution", EmitDefaultValue:=False)> _
        Protected m_CommissionContribution As CommissionContribution

        ''' <summary>
        ''' Reference serialized under OtherInsurance. Nothing is written for it when it is Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="OtherInsurance", EmitDefaultValue:=False)> _
        Protected m_OtherInsurance As Diamond.Common.Objects.Policy.OtherInsurance

        ''' <summary>
        '''  69279 Added logic to support Application
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PilotHistory", EmitDefaultValue:=False)> _
        Protected m_PilotHistory As PilotHistory

        ''' <summary>
        ''' Marked NonSerialized, so formatters that honour the Serializable attribute skip this
        ''' field. It also has no DataMember, so the data contract does not carry it either.
        ''' </summary>
        <System.NonSerialized()> _
        Private m_Children As Children(Of PolicyLevel)
        ''' <summary>
        ''' The collections from here to the end have no attributes. They have no DataMember, so the
        ''' DataContractSerializer does not write them as members of this contract, and no
        ''' DataField, so they are not columns. Unlike m_Children they are not marked NonSerialized,
        ''' so Serializable-based formatting includes them.
        ''' </summary>
        Protected m_AdditionalInterestListLinks As InsCollection(Of PolicyLevelAdditionalInterestListLink)
        ''' <summary>
        ''' Collection of AdditionalInterest items. PolicyLevelAdditionalInterestListLink objects
        ''' are held in the separate m_AdditionalInterestListLinks collection above.
        ''' </summary>
        Protected m_AdditionalInterests As InsCollection(Of AdditionalInterest)
        Protected m_AdverseUnderwritings As InsCollection(Of AdverseUnderwriting)
        Protected m_APlusResults As InsCollection(Of APlusResults)
        Protected m_ApplicationExcessRates As InsCollection(Of ApplicationExcessRate)
        Protected m_ApprovalRules As InsCollection(Of ApprovalRule)
        Protected m_ClassificationCodes As InsCollection(Of ClassificationCode)
        Protected m_CoverageRatingVersions As InsCollection(Of CoverageRatingVersion)
        ''' <summary>
        ''' Coverage collection. The class implements IPDetObjWithCoverages and
        ''' ICoverageDefaultPlanRiskWithCoverages, so code working through those interfaces reaches
        ''' coverages held here.
        ''' </summary>
        Protected m_Coverages As InsCollection(Of Coverage)
        Protected m_Exclusions As InsCollection(Of Exclusion)
        ''' <summary>
        ''' Holds Coverage items apart from m_Coverages. A coverage placed here is not also in
        ''' m_Coverages unless it is added to both.
        ''' </summary>
        Protected m_FarmIncidentalLimitCoverages As InsCollection(Of Coverage)
        Protected m_GLClassifications As InsCollection(Of GLClassification)
        Protected m_GoodStudentQuestionnaires As InsCollection(Of GoodStudentQuestionnaire)
        Protected m_HouseholdMembers As InsCollection(Of HouseholdMember)
        Protected m_HypotheticalCoverages As InsCollection(Of HypotheticalCoverage)
        Protected m_InsuranceScores As InsCollection(Of InsuranceScore)
        ''' <summary>
        ''' The field name is singular, but it holds a collection of IRPM items.
        ''' </summary>
        Protected m_IRPM As InsCollection(Of IRPM)
        ''' <summary>
        ''' LossHistory entries, separate from the Boolean m_LossHistory column declared above.
        ''' </summary>
        Protected m_LossHistories As InsCollection(Of LossHistory)
        ''' <summary>
        ''' Modifier collection. The class implements IPDetObjWithModifiers, whose callers work with
        ''' modifiers stored here.
        ''' </summary>
        Protected m_Modifiers As InsCollection(Of Modifier)
        Protected m_Motors As InsCollection(Of Motor)
        Protected m_MultipleCarriers As InsCollection(Of MultipleCarrier)
        Protected m_NoticesAndQuestionnaires As InsCollection(Of NoticeAndQuestionnaire)
        Protected m_OptionalCoverages As InsCollection(Of OptionalCoverage)
        Protected m_OtherMembersHousehold As InsCollection(Of OtherMembersHousehold)
        Protected m_PolicyAgencyFlags As InsCollection(Of PolicyAgencyFlag)
        Protected m_PolicyDocuments As InsCollection(Of PolicyDocument)
        Protected m_PolicyForms As InsCollection(Of PolicyForm)
        Protected m_PolicyUnderwritings As InsCollection(Of PolicyUnderwriting)
        Protected m_RatingComments As InsCollection(Of RatingComments)
        Protected m_ScheduledCoverages As InsCollection(Of ScheduledCoverage)
        Protected m_ScheduledItems As InsCollection(Of ScheduledItem)
        ''' <summary>
        ''' The field name is singular, but it holds a collection of
        ''' ScheduledPersonalPropertyCoverage items. By contrast, m_UnscheduledPersonalProperty is a
        ''' single reference.
        ''' </summary>
        Protected m_ScheduledPersonalProperty As InsCollection(Of ScheduledPersonalPropertyCoverage)
        Protected m_ScheduledPersonsADDCovs As InsCollection(Of ScheduledPersonsADDCov)
        ''' <summary>
        ''' The field name is singular, but it holds a collection of UnderwritingException items.
        ''' Like the other collections here, it is not a DataMember.
        ''' </summary>
        Protected m_UnderwritingException As InsCollection(Of UnderwritingException)

#End Region

    End Class

End Namespace
