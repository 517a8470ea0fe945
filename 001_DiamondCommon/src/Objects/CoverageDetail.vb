Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects

    <Serializable>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "CoverageDetail", "", New String() {"policy_id", "policyimage_num", "coverage_num", "coveragedetail_num"})>
    Partial Public Class CoverageDetail
        Inherits Diamond.Common.Objects.InsPolicyDetailTableObject

        ''' <summary>
        ''' coverage_num is the third of the four key columns named in the DataTable attribute,
        ''' after policy_id and policyimage_num. The DataContract namespace qualifies every element
        ''' this class writes, so changing that URI string stops existing payloads from binding to
        ''' any member here. No member sets Order, so the serializer writes elements in alphabetical
        ''' order of their Name, after any members of the base type's contract. Moving a field
        ''' within this file therefore leaves the payload unchanged.
        ''' </summary>
        <DataMember(Name:="CoverageNum", EmitDefaultValue:=False)>
        <DataField("coverage_num")>
        Protected m_CoverageNum As IdValue

        ''' <summary>
        ''' One of the four columns named in the DataTable attribute. With EmitDefaultValue:=False,
        ''' even this key part is left out of the payload when it holds the default of IdValue.
        ''' </summary>
        <DataMember(Name:="CoverageDetailNum", EmitDefaultValue:=False)>
        <DataField("coveragedetail_num")>
        Protected m_CoverageDetailNum As IdValue

        ''' <summary>
        ''' False is not serialized, so a reader cannot tell a detail that is explicitly not
        ''' manually rated from one whose flag was never sent.
        ''' </summary>
        <DataMember(Name:="ManuallyRated", EmitDefaultValue:=False)>
        <DataField("manually_rated")>
        Protected m_ManuallyRated As Boolean

        ''' <summary>
        ''' A rate of 0 is omitted, so a zero rate and a rate that was never set deserialize the
        ''' same way.
        ''' </summary>
        <DataMember(Name:="Rate", EmitDefaultValue:=False)>
        <DataField("rate")>
        Protected m_Rate As Decimal

        ''' <summary>
        ''' No member in this class sets IsRequired. A payload that lacks this element, or any
        ''' other, still deserializes, and the field keeps its type default, which is 0 here.
        ''' Because a 0 is also what EmitDefaultValue:=False leaves out, an explicit 0 and a missing
        ''' element read back the same.
        ''' </summary>
        <DataMember(Name:="DeductibleCategoryTypeId", EmitDefaultValue:=False)>
        <DataField("deductiblecategorytype_id")>
        Protected m_DeductibleCategoryTypeId As Integer

        ''' <summary>
        ''' A type id held as a plain Integer. This class keeps no list of allowed values, so any
        ''' Integer, negative ones included, is stored and serialized as given.
        ''' </summary>
        <DataMember(Name:="OtherThanCollisionTypeId", EmitDefaultValue:=False)>
        <DataField("otherthancollisiontype_id")>
        Protected m_OtherThanCollisionTypeId As Integer

        ''' <summary>
        ''' Stored beside OtherThanCollisionTypeId but in its own column. Nothing here ties the
        ''' collision id to the other-than-collision id.
        ''' </summary>
        <DataMember(Name:="CollisionTypeId", EmitDefaultValue:=False)>
        <DataField("collisiontype_id")>
        Protected m_CollisionTypeId As Integer

        ''' <summary>
        ''' Like the ids around it, a value of 0 produces no SpecifiedPerilsTypeId element in the
        ''' payload.
        ''' </summary>
        <DataMember(Name:="SpecifiedPerilsTypeId", EmitDefaultValue:=False)>
        <DataField("specifiedperilstype_id")>
        Protected m_SpecifiedPerilsTypeId As Integer

        ''' <summary>
        ''' Integer id with its own column; 0 is dropped from the payload and reads back as 0.
        ''' </summary>
        <DataMember(Name:="MedicalPaymentsTypeId", EmitDefaultValue:=False)>
        <DataField("medicalpaymentstype_id")>
        Protected m_MedicalPaymentsTypeId As Integer

        ''' <summary>
        ''' True is written as an element and False is left out. A reader that finds no
        ''' VolunteerWorkersExclusionBuyback element ends up with False.
        ''' </summary>
        <DataMember(Name:="VolunteerWorkersExclusionBuyback", EmitDefaultValue:=False)>
        <DataField("volunteer_workers_exclusion_buyback")>
        Protected m_VolunteerWorkersExclusionBuyback As Boolean

        ''' <summary>
        ''' A Decimal amount, so a figure such as 12.5 is held exactly in base ten. A reimbursement
        ''' of 0 is omitted.
        ''' </summary>
        <DataMember(Name:="DailyReimbursement", EmitDefaultValue:=False)>
        <DataField("daily_reimbursement")>
        Protected m_DailyReimbursement As Decimal

        ''' <summary>
        ''' A whole-number count of days, kept apart from DailyReimbursement. Nothing in this class
        ''' multiplies the two into a total.
        ''' </summary>
        <DataMember(Name:="NumberOfDays", EmitDefaultValue:=False)>
        <DataField("number_of_days")>
        Protected m_NumberOfDays As Integer

        ''' <summary>
        ''' Only a True value appears in the payload; False travels as a missing element.
        ''' </summary>
        <DataMember(Name:="ExcludingFallingThroughTheIce", EmitDefaultValue:=False)>
        <DataField("excluding_falling_through_the_ice")>
        Protected m_ExcludingFallingThroughTheIce As Boolean

        ''' <summary>
        ''' A Boolean column of its own; False is not serialized.
        ''' </summary>
        <DataMember(Name:="LiabilityCoverageLimited", EmitDefaultValue:=False)>
        <DataField("liability_coverage_limited")>
        Protected m_LiabilityCoverageLimited As Boolean

        ''' <summary>
        ''' Independent of IsBlanketCoverage and the blanket rating flags further down. Each has its
        ''' own column.
        ''' </summary>
        <DataMember(Name:="BlanketCollisionNewPolicyCredit", EmitDefaultValue:=False)>
        <DataField("blanket_collision_new_policy_credit")>
        Protected m_BlanketCollisionNewPolicyCredit As Boolean

        ''' <summary>
        ''' Decimal, so the stored value can carry a fractional part. An inventory of 0 is left out
        ''' of the payload.
        ''' </summary>
        <DataMember(Name:="Inventory", EmitDefaultValue:=False)>
        <DataField("inventory")>
        Protected m_Inventory As Decimal

        ''' <summary>
        ''' Integer count of driver trips. TotalNumberOfCarTrips further down is a separate column,
        ''' and this class keeps no relation between them.
        ''' </summary>
        <DataMember(Name:="NumberOfDriverTrips", EmitDefaultValue:=False)>
        <DataField("number_of_driver_trips")>
        Protected m_NumberOfDriverTrips As Integer

        ''' <summary>
        ''' Whole-number count; a negative value is not rejected by this class.
        ''' </summary>
        <DataMember(Name:="NumberOfRepossessedAutos", EmitDefaultValue:=False)>
        <DataField("number_of_repossessed_autos")>
        Protected m_NumberOfRepossessedAutos As Integer

        ''' <summary>
        ''' Boolean stored as given; False is omitted when serialized.
        ''' </summary>
        <DataMember(Name:="HoldHarmlessAgreement", EmitDefaultValue:=False)>
        <DataField("hold_harmless_agreement")>
        Protected m_HoldHarmlessAgreement As Boolean

        ''' <summary>
        ''' Flag with its own column; an omitted element reads as False.
        ''' </summary>
        <DataMember(Name:="TowingBusiness", EmitDefaultValue:=False)>
        <DataField("towing_business")>
        Protected m_TowingBusiness As Boolean

        ''' <summary>
        ''' Integer count of named individuals; 0 is left out of the payload.
        ''' </summary>
        <DataMember(Name:="NumberOfNamedIndividuals", EmitDefaultValue:=False)>
        <DataField("number_of_named_individuals")>
        Protected m_NumberOfNamedIndividuals As Integer

        ''' <summary>
        ''' Count of plates as an Integer. DescriptionOfPlates further down is separate text, and
        ''' the two are not checked against each other.
        ''' </summary>
        <DataMember(Name:="NumberOfPlates", EmitDefaultValue:=False)>
        <DataField("number_of_plates")>
        Protected m_NumberOfPlates As Integer

        ''' <summary>
        ''' PerUnit, PerDay and MaximumAmount are three independent Decimal values. This class does
        ''' not cap either rate at MaximumAmount.
        ''' </summary>
        <DataMember(Name:="PerUnit", EmitDefaultValue:=False)>
        <DataField("per_unit")>
        Protected m_PerUnit As Decimal

        ''' <summary>
        ''' Decimal per-day amount; 0 is omitted from the payload.
        ''' </summary>
        <DataMember(Name:="PerDay", EmitDefaultValue:=False)>
        <DataField("per_day")>
        Protected m_PerDay As Decimal

        ''' <summary>
        ''' Decimal ceiling amount. Nothing here compares it with PerUnit or PerDay.
        ''' </summary>
        <DataMember(Name:="MaximumAmount", EmitDefaultValue:=False)>
        <DataField("maximum_amount")>
        Protected m_MaximumAmount As Decimal

        ''' <summary>
        ''' Distinct from CoverageBasisTypeId further down, which has its own column and is written
        ''' even when 0. This one is dropped from the payload at 0.
        ''' </summary>
        <DataMember(Name:="BasisTypeId", EmitDefaultValue:=False)>
        <DataField("basistype_id")>
        Protected m_BasisTypeId As Integer

        ''' <summary>
        ''' Decimal loss cost; a 0 is not serialized.
        ''' </summary>
        <DataMember(Name:="LossCost", EmitDefaultValue:=False)>
        <DataField("loss_cost")>
        Protected m_LossCost As Decimal

        ''' <summary>
        ''' Decimal amount stored exactly as assigned; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="CostOfHire", EmitDefaultValue:=False)>
        <DataField("cost_of_hire")>
        Protected m_CostOfHire As Decimal

        ''' <summary>
        ''' Integer type id for the named insured's business, dropped from the payload when 0.
        ''' </summary>
        <DataMember(Name:="NamedInsuredsBusinessTypeId", EmitDefaultValue:=False)>
        <DataField("namedinsuredsbusinesstype_id")>
        Protected m_NamedInsuredsBusinessTypeId As Integer

        ''' <summary>
        ''' Employees, partners and volunteers are three separate Integer counts, and no field here
        ''' holds their sum.
        ''' </summary>
        <DataMember(Name:="NumberOfEmployees", EmitDefaultValue:=False)>
        <DataField("number_of_employees")>
        Protected m_NumberOfEmployees As Integer

        ''' <summary>
        ''' Integer count of partners, omitted at 0.
        ''' </summary>
        <DataMember(Name:="NumberOfPartners", EmitDefaultValue:=False)>
        <DataField("number_of_partners")>
        Protected m_NumberOfPartners As Integer

        ''' <summary>
        ''' Integer count of volunteers, omitted at 0.
        ''' </summary>
        <DataMember(Name:="NumberOfVolunteers", EmitDefaultValue:=False)>
        <DataField("number_of_volunteers")>
        Protected m_NumberOfVolunteers As Integer

        ''' <summary>
        ''' Buildings and the four String members after it carry a DataMember but no DataField. They
        ''' are part of the serialized contract, but unlike their neighbours they are not declared
        ''' as columns of the CoverageDetail table.
        ''' </summary>
        <DataMember(Name:="Buildings", EmitDefaultValue:=False)>
        Protected m_Buildings As String

        ''' <summary>
        ''' Text rather than a number, so whatever characters are stored go out unparsed. Nothing is
        ''' the one value left out of the payload.
        ''' </summary>
        <DataMember(Name:="StandardOpenLots", EmitDefaultValue:=False)>
        Protected m_StandardOpenLots As String

        ''' <summary>
        ''' A String member with no column attribute, serialized when it is not Nothing.
        ''' </summary>
        <DataMember(Name:="NonStandardOpenLots", EmitDefaultValue:=False)>
        Protected m_NonStandardOpenLots As String

        ''' <summary>
        ''' Serialized text with no DataField, like the members just above.
        ''' </summary>
        <DataMember(Name:="MiscellaneousBuildings", EmitDefaultValue:=False)>
        Protected m_MiscellaneousBuildings As String

        ''' <summary>
        ''' Last of the String members without a DataField. The Integer LimitTypeId below returns to
        ''' the usual column-backed pattern.
        ''' </summary>
        <DataMember(Name:="MiscellaneousOpenLots", EmitDefaultValue:=False)>
        Protected m_MiscellaneousOpenLots As String

        ''' <summary>
        ''' Integer limit type id; 0 is omitted from the payload.
        ''' </summary>
        <DataMember(Name:="LimitTypeId", EmitDefaultValue:=False)>
        <DataField("limittype_id")>
        Protected m_LimitTypeId As Integer

        ''' <summary>
        ''' Coinsurance type id as an Integer. WaiveCoinsurance further down is a separate Boolean,
        ''' and nothing here keeps the two consistent.
        ''' </summary>
        <DataMember(Name:="CoinsuranceTypeId", EmitDefaultValue:=False)>
        <DataField("coinsurancetype_id")>
        Protected m_CoinsuranceTypeId As Integer

        ''' <summary>
        ''' One of several blanket-related flags. IsIncludedInBlanketRating and
        ''' IsAllIncludedInBlanketRating further down have their own columns and are set
        ''' independently.
        ''' </summary>
        <DataMember(Name:="IsBlanketCoverage", EmitDefaultValue:=False)>
        <DataField("is_blanket_coverage")>
        Protected m_IsBlanketCoverage As Boolean

        ''' <summary>
        ''' Integer count of cars; the class does not check it against NumberOfVehicles.
        ''' </summary>
        <DataMember(Name:="TotalNumberOfCars", EmitDefaultValue:=False)>
        <DataField("total_number_of_cars")>
        Protected m_TotalNumberOfCars As Integer

        ''' <summary>
        ''' Integer id stored as given; 0 is left out of the payload.
        ''' </summary>
        <DataMember(Name:="PriceNewTypeId", EmitDefaultValue:=False)>
        <DataField("pricenewtype_id")>
        Protected m_PriceNewTypeId As Integer

        ''' <summary>
        ''' Mileage range id as an Integer. PriorMileage and EstimatedMileage further down are raw
        ''' counts in their own columns.
        ''' </summary>
        <DataMember(Name:="MileageRangeTypeId", EmitDefaultValue:=False)>
        <DataField("mileagerangetype_id")>
        Protected m_MileageRangeTypeId As Integer

        ''' <summary>
        ''' Boolean flag; False does not appear in the payload.
        ''' </summary>
        <DataMember(Name:="LimitedLiabilityForCustomers", EmitDefaultValue:=False)>
        <DataField("limited_liability_for_customers")>
        Protected m_LimitedLiabilityForCustomers As Boolean

        ''' <summary>
        ''' Flag stored as given; the number in the name is part of the column name only and is not
        ''' used as a value here.
        ''' </summary>
        <DataMember(Name:="Waive100DeductibleCompletedOperations", EmitDefaultValue:=False)>
        <DataField("waive_100_deductible_completed_operations")>
        Protected m_Waive100DeductibleCompletedOperations As Boolean

        ''' <summary>
        ''' TypeNewAutomobile and TypeUsedAutomobile are two separate flags rather than one choice,
        ''' so both, either or neither can be True at once.
        ''' </summary>
        <DataMember(Name:="TypeNewAutomobile", EmitDefaultValue:=False)>
        <DataField("type_new_automobile")>
        Protected m_TypeNewAutomobile As Boolean

        ''' <summary>
        ''' Set independently of TypeNewAutomobile; nothing here makes them exclusive.
        ''' </summary>
        <DataMember(Name:="TypeUsedAutomobile", EmitDefaultValue:=False)>
        <DataField("type_used_automobile")>
        Protected m_TypeUsedAutomobile As Boolean

        ''' <summary>
        ''' First of four interest flags. Each is its own column, and any combination of the four
        ''' can be stored.
        ''' </summary>
        <DataMember(Name:="InterestInOwnCoveredAutos", EmitDefaultValue:=False)>
        <DataField("interest_in_own_covered_autos")>
        Protected m_InterestInOwnCoveredAutos As Boolean

        ''' <summary>
        ''' Independent Boolean; False is omitted.
        ''' </summary>
        <DataMember(Name:="InterestInFinancedCoveredAutos", EmitDefaultValue:=False)>
        <DataField("interest_in_financed_covered_autos")>
        Protected m_InterestInFinancedCoveredAutos As Boolean

        ''' <summary>
        ''' Independent Boolean with its own column.
        ''' </summary>
        <DataMember(Name:="InterestOfCreditorAsLossPayee", EmitDefaultValue:=False)>
        <DataField("interest_of_creditor_as_loss_payee")>
        Protected m_InterestOfCreditorAsLossPayee As Boolean

        ''' <summary>
        ''' Last of the four interest flags; nothing here requires at least one to be True.
        ''' </summary>
        <DataMember(Name:="InterestInNonOwnedAuto", EmitDefaultValue:=False)>
        <DataField("interest_in_non_owned_auto")>
        Protected m_InterestInNonOwnedAuto As Boolean

        ''' <summary>
        ''' Decimal keeps these rates exact in base ten. As with Rate, a 0 in this member or the
        ''' next three tier rates is omitted from the payload and cannot be told from an unset
        ''' value.
        ''' </summary>
        <DataMember(Name:="RatePer100", EmitDefaultValue:=False)>
        <DataField("rate_per_100")>
        Protected m_RatePer100 As Decimal

        ''' <summary>
        ''' Column rate_first_50000. The serialized name matches the field name without its m_
        ''' prefix.
        ''' </summary>
        <DataMember(Name:="RateFirst50000", EmitDefaultValue:=False)>
        <DataField("rate_first_50000")>
        Protected m_RateFirst50000 As Decimal

        ''' <summary>
        ''' The member name has To between the two bounds, while the column rate_50000_100000 does
        ''' not. Each attribute string binds its side on its own.
        ''' </summary>
        <DataMember(Name:="Rate50000To100000", EmitDefaultValue:=False)>
        <DataField("rate_50000_100000")>
        Protected m_Rate50000To100000 As Decimal

        ''' <summary>
        ''' Third tier rate as a Decimal. This class does not compute a blended rate from the three
        ''' tiers.
        ''' </summary>
        <DataMember(Name:="RateOver100000", EmitDefaultValue:=False)>
        <DataField("rate_over_100000")>
        Protected m_RateOver100000 As Decimal

        ''' <summary>
        ''' A factor of 0 is omitted from the payload and reads back as 0, not 1. Code that
        ''' multiplies by a factor from a payload with no AdjustmentFactor element gets a zero
        ''' product.
        ''' </summary>
        <DataMember(Name:="AdjustmentFactor", EmitDefaultValue:=False)>
        <DataField("adjustment_factor")>
        Protected m_AdjustmentFactor As Decimal

        ''' <summary>
        ''' Integer increment type id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="AggregateLiabilityIncrementTypeId", EmitDefaultValue:=False)>
        <DataField("aggregateliabilityincrementtype_id")>
        Protected m_AggregateLiabilityIncrementTypeId As Integer

        ''' <summary>
        ''' Boolean despite the Premium in its name, while FullTermDepositPremium next to it is a
        ''' Decimal amount.
        ''' </summary>
        <DataMember(Name:="ManualRateDepositPremium", EmitDefaultValue:=False)>
        <DataField("manual_rate_deposit_premium")>
        Protected m_ManualRateDepositPremium As Boolean

        ''' <summary>
        ''' Decimal premium amount, stored without reference to ManualRateDepositPremium. A 0 is not
        ''' serialized.
        ''' </summary>
        <DataMember(Name:="FullTermDepositPremium", EmitDefaultValue:=False)>
        <DataField("full_term_deposit_premium")>
        Protected m_FullTermDepositPremium As Decimal

        ''' <summary>
        ''' Reporting flag, independent of ReportingPeriodTypeId below. A period id can be stored
        ''' while this is False.
        ''' </summary>
        <DataMember(Name:="Reporting", EmitDefaultValue:=False)>
        <DataField("reporting")>
        Protected m_Reporting As Boolean

        ''' <summary>
        ''' Integer period type id; 0 is dropped from the payload.
        ''' </summary>
        <DataMember(Name:="ReportingPeriodTypeId", EmitDefaultValue:=False)>
        <DataField("reportingperiodtype_id")>
        Protected m_ReportingPeriodTypeId As Integer

        ''' <summary>
        ''' The member and field say PremiumAdjustmentPeriodId, while the column is
        ''' premiumadjustmentperiodtype_id. The DataField string binds the column and the DataMember
        ''' Name binds the element, so both strings must stay as they are for existing rows and
        ''' payloads to keep mapping here.
        ''' </summary>
        <DataMember(Name:="PremiumAdjustmentPeriodId", EmitDefaultValue:=False)>
        <DataField("premiumadjustmentperiodtype_id")>
        Protected m_PremiumAdjustmentPeriodId As Integer

        ''' <summary>
        ''' Boolean column. ExtendNonOwnershipRatingTypeId further down is a separate Integer, set
        ''' on its own.
        ''' </summary>
        <DataMember(Name:="ExtendNonOwnershipLiability", EmitDefaultValue:=False)>
        <DataField("extend_nonownership_liability")>
        Protected m_ExtendNonOwnershipLiability As Boolean

        ''' <summary>
        ''' Integer coverage type id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="CoverageTypeId", EmitDefaultValue:=False)>
        <DataField("coveragetype_id")>
        Protected m_CoverageTypeId As Integer

        ''' <summary>
        ''' Integer risk type id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="RiskTypeId", EmitDefaultValue:=False)>
        <DataField("risktype_id")>
        Protected m_RiskTypeId As Integer

        ''' <summary>
        ''' With EmitDefaultValue:=False, only Nothing is omitted for a String. Any non-Nothing
        ''' value, even one with no characters, is written and comes back as written, so Nothing and
        ''' a zero-length string survive a round trip as different values.
        ''' </summary>
        <DataMember(Name:="DescriptionOfPlates", EmitDefaultValue:=False)>
        <DataField("description_of_plates")>
        Protected m_DescriptionOfPlates As String

        ''' <summary>
        ''' Integer premium charge type id; not serialized when 0.
        ''' </summary>
        <DataMember(Name:="PremiumChargeTypeId", EmitDefaultValue:=False)>
        <DataField("premiumchargetype_id")>
        Protected m_PremiumChargeTypeId As Integer

        ''' <summary>
        ''' Decimal deductible. This class does not check it against MinimumDeductible or
        ''' MaximumDeductible.
        ''' </summary>
        <DataMember(Name:="Deductible", EmitDefaultValue:=False)>
        <DataField("deductible")>
        Protected m_Deductible As Decimal

        ''' <summary>
        ''' Column asltype_id; the serialized name keeps the capitalized ASL prefix.
        ''' </summary>
        <DataMember(Name:="ASLTypeId", EmitDefaultValue:=False)>
        <DataField("asltype_id")>
        Protected m_ASLTypeId As Integer

        ''' <summary>
        ''' Integer sub line code type id; 0 is left out.
        ''' </summary>
        <DataMember(Name:="SubLineCodeTypeId", EmitDefaultValue:=False)>
        <DataField("sublinecodetype_id")>
        Protected m_SubLineCodeTypeId As Integer

        ''' <summary>
        ''' Free text stored as given. Nothing in this class limits its length.
        ''' </summary>
        <DataMember(Name:="Comments", EmitDefaultValue:=False)>
        <DataField("comments")>
        Protected m_Comments As String

        ''' <summary>
        ''' A manual premium of 0 is omitted from the payload and reads back as 0, the same as one
        ''' never entered.
        ''' </summary>
        <DataMember(Name:="ManualPremium", EmitDefaultValue:=False)>
        <DataField("manual_premium")>
        Protected m_ManualPremium As Decimal

        ''' <summary>
        ''' Integer id; a 0 travels as a missing element.
        ''' </summary>
        <DataMember(Name:="FellowEmployeeCoverageTypeId", EmitDefaultValue:=False)>
        <DataField("fellowemployeecoveragetype_id")>
        Protected m_FellowEmployeeCoverageTypeId As Integer

        ''' <summary>
        ''' EmitDefaultValue is True here, unlike the members around it, so a CoverageBasisTypeId of
        ''' 0 is still written to the payload. Switching it to False would drop the element whenever
        ''' the value is 0, and readers would then see 0 only because that is the Integer default.
        ''' A new record starts with 1; the initializer does not go through SetFieldValue.
        ''' </summary>
        <DataMember(Name:="CoverageBasisTypeId", EmitDefaultValue:=True)>
        <DataField("coveragebasistype_id")>
        Protected m_CoverageBasisTypeId As Integer = 1

        ''' <summary>
        ''' Integer despite its rate-like name, so it holds whole numbers only. A 0 is omitted.
        ''' </summary>
        <DataMember(Name:="RateBasis", EmitDefaultValue:=False)>
        <DataField("rate_basis")>
        Protected m_RateBasis As Integer

        ''' <summary>
        ''' A single String column, not a list. Any separators inside the text are kept as written.
        ''' </summary>
        <DataMember(Name:="AutoSymbols", EmitDefaultValue:=False)>
        <DataField("auto_symbols")>
        Protected m_AutoSymbols As String

        ''' <summary>
        ''' Text column; Nothing is omitted and other values are written as they are.
        ''' </summary>
        <DataMember(Name:="ProduceCarried", EmitDefaultValue:=False)>
        <DataField("produce_carried")>
        Protected m_ProduceCarried As String

        ''' <summary>
        ''' This class does not check that the start of a period is not after its end. Each date,
        ''' here and in the Permit, From/To and Shipped date pairs, is stored exactly as given.
        ''' </summary>
        <DataMember(Name:="PeriodOfOperationsFrom", EmitDefaultValue:=False)>
        <DataField("period_of_operations_from")>
        Protected m_PeriodOfOperationsFrom As InsDateTime

        ''' <summary>
        ''' End of the period of operations, stored as an InsDateTime in its own column.
        ''' </summary>
        <DataMember(Name:="PeriodOfOperationsTo", EmitDefaultValue:=False)>
        <DataField("period_of_operations_to")>
        Protected m_PeriodOfOperationsTo As InsDateTime

        ''' <summary>
        ''' A sub type id kept apart from OtherThanCollisionTypeId. Either can be set without the
        ''' other.
        ''' </summary>
        <DataMember(Name:="OtherThanCollisionSubTypeId", EmitDefaultValue:=False)>
        <DataField("otherthancollisionsubtype_id")>
        Protected m_OtherThanCollisionSubTypeId As Integer

        ''' <summary>
        ''' Decimal cost; 0 is not serialized.
        ''' </summary>
        <DataMember(Name:="CostOfEquipment", EmitDefaultValue:=False)>
        <DataField("cost_of_equipment")>
        Protected m_CostOfEquipment As Decimal

        ''' <summary>
        ''' Integer type id, distinct from the plain NumberOfDays count.
        ''' </summary>
        <DataMember(Name:="ExtendedNumberOfDaysTypeId", EmitDefaultValue:=False)>
        <DataField("extendednumberofdaystype_id")>
        Protected m_ExtendedNumberOfDaysTypeId As Integer

        ''' <summary>
        ''' Integer valuation method id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="ValuationMethodTypeId", EmitDefaultValue:=False)>
        <DataField("valuationmethodtype_id")>
        Protected m_ValuationMethodTypeId As Integer

        ''' <summary>
        ''' Integer count of locations; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="NumberOfLocations", EmitDefaultValue:=False)>
        <DataField("number_of_locations")>
        Protected m_NumberOfLocations As Integer

        ''' <summary>
        ''' Separate from NumberOfEmployees. Neither count includes the other as far as this class
        ''' is concerned.
        ''' </summary>
        <DataMember(Name:="NumberOfParttimeEmployees", EmitDefaultValue:=False)>
        <DataField("number_of_parttime_employees")>
        Protected m_NumberOfParttimeEmployees As Integer

        ''' <summary>
        ''' Decimal aggregate limit. This class does not compare it with any per-item limit.
        ''' </summary>
        <DataMember(Name:="AggregateLimit", EmitDefaultValue:=False)>
        <DataField("aggregate_limit")>
        Protected m_AggregateLimit As Decimal

        ''' <summary>
        ''' Integer id for the automatic increase percent; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="AutomaticIncreasePercentTypeId", EmitDefaultValue:=False)>
        <DataField("automaticincreasepercenttype_id")>
        Protected m_AutomaticIncreasePercentTypeId As Integer

        ''' <summary>
        ''' Integer id; dropped from the payload when 0.
        ''' </summary>
        <DataMember(Name:="MinimumPercentageRentedUsedTypeId", EmitDefaultValue:=False)>
        <DataField("minimumpercentagerentedusedtype_id")>
        Protected m_MinimumPercentageRentedUsedTypeId As Integer

        ''' <summary>
        ''' Set independently of IsBlanketCoverage and IsAllIncludedInBlanketRating.
        ''' </summary>
        <DataMember(Name:="IsIncludedInBlanketRating", EmitDefaultValue:=False)>
        <DataField("is_included_in_blanket_rating")>
        Protected m_IsIncludedInBlanketRating As Boolean

        ''' <summary>
        ''' Boolean; False is left out of the payload.
        ''' </summary>
        <DataMember(Name:="IsCondoCommercialUnitOwnersCoverage", EmitDefaultValue:=False)>
        <DataField("is_condo_commercial_unit_owners_coverage")>
        Protected m_IsCondoCommercialUnitOwnersCoverage As Boolean

        ''' <summary>
        ''' Boolean column stored as given.
        ''' </summary>
        <DataMember(Name:="IsBusinessIncomeExtraExpenseLimit", EmitDefaultValue:=False)>
        <DataField("is_business_income_extra_expense_limit")>
        Protected m_IsBusinessIncomeExtraExpenseLimit As Boolean

        ''' <summary>
        ''' The utility flags from here through IsOverheadTransmissionPower are separate columns.
        ''' This class enforces no dependency among them.
        ''' </summary>
        <DataMember(Name:="IsPublicUtility", EmitDefaultValue:=False)>
        <DataField("is_public_utility")>
        Protected m_IsPublicUtility As Boolean

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsWaterSupply", EmitDefaultValue:=False)>
        <DataField("is_water_supply")>
        Protected m_IsWaterSupply As Boolean

        ''' <summary>
        ''' Separate from CommunicationSupplyTypeId further down. Setting the id does not set this
        ''' flag.
        ''' </summary>
        <DataMember(Name:="IsCommunicationSupply", EmitDefaultValue:=False)>
        <DataField("is_communication_supply")>
        Protected m_IsCommunicationSupply As Boolean

        ''' <summary>
        ''' Boolean stored as given.
        ''' </summary>
        <DataMember(Name:="IsOverheadTransmissionCommunication", EmitDefaultValue:=False)>
        <DataField("is_overhead_transmission_communication")>
        Protected m_IsOverheadTransmissionCommunication As Boolean

        ''' <summary>
        ''' Separate from PowerSupplyTypeId further down; the flag and the id are set independently.
        ''' </summary>
        <DataMember(Name:="IsPowerSupply", EmitDefaultValue:=False)>
        <DataField("is_power_supply")>
        Protected m_IsPowerSupply As Boolean

        ''' <summary>
        ''' Boolean stored as given; False is not serialized.
        ''' </summary>
        <DataMember(Name:="IsOverheadTransmissionPower", EmitDefaultValue:=False)>
        <DataField("is_overhead_transmission_power")>
        Protected m_IsOverheadTransmissionPower As Boolean

        ''' <summary>
        ''' Boolean exclusion flag with its own column.
        ''' </summary>
        <DataMember(Name:="IsVandalismExcluded", EmitDefaultValue:=False)>
        <DataField("is_vandalism_excluded")>
        Protected m_IsVandalismExcluded As Boolean

        ''' <summary>
        ''' Separate from SprinklerLeakageAmount. That amount is written even when 0, while this
        ''' flag is omitted when False.
        ''' </summary>
        <DataMember(Name:="IsSprinklerLeakageExcluded", EmitDefaultValue:=False)>
        <DataField("is_sprinkler_leakage_excluded")>
        Protected m_IsSprinklerLeakageExcluded As Boolean

        ''' <summary>
        ''' Start of the permit period as an InsDateTime.
        ''' </summary>
        <DataMember(Name:="PermitPeriodFromDate", EmitDefaultValue:=False)>
        <DataField("permit_period_from_date")>
        Protected m_PermitPeriodFromDate As InsDateTime

        ''' <summary>
        ''' End of the permit period, held in its own column.
        ''' </summary>
        <DataMember(Name:="PermitPeriodToDate", EmitDefaultValue:=False)>
        <DataField("permit_period_to_date")>
        Protected m_PermitPeriodToDate As InsDateTime

        ''' <summary>
        ''' A single InsDateTime with no paired end date.
        ''' </summary>
        <DataMember(Name:="RetroactiveDate", EmitDefaultValue:=False)>
        <DataField("retroactive_date")>
        Protected m_RetroactiveDate As InsDateTime

        ''' <summary>
        ''' The explicit = False matches Boolean's default. DataContractSerializer creates objects
        ''' without running constructors or field initializers, so on a read this field takes its
        ''' value from the payload or stays at the type default. The same applies to every
        ''' initializer in this class, including CoverageBasisTypeId's 1 and the String.Empty starts
        ''' below.
        ''' </summary>
        <DataMember(Name:="IsMineSubsidence", EmitDefaultValue:=False)>
        <DataField("is_mine_subsidence")>
        Protected m_IsMineSubsidence As Boolean = False

        ''' <summary>
        ''' The initializer adds nothing beyond Boolean's default value.
        ''' </summary>
        <DataMember(Name:="IsRefrigerationMaintenanceAgreement", EmitDefaultValue:=False)>
        <DataField("is_refrigeration_maintenance_agreement")>
        Protected m_IsRefrigerationMaintenanceAgreement As Boolean = False

        ''' <summary>
        ''' Declared without an initializer, yet it starts as False just like its initialized
        ''' neighbours.
        ''' </summary>
        <DataMember(Name:="IsRefrigeratedBackupSystem", EmitDefaultValue:=False)>
        <DataField("is_refrigerated_backup_system")>
        Protected m_IsRefrigeratedBackupSystem As Boolean

        ''' <summary>
        ''' Initialized to False, which is already the default; an omitted element also reads as
        ''' False.
        ''' </summary>
        <DataMember(Name:="IsBreakdownOrContamination", EmitDefaultValue:=False)>
        <DataField("is_breakdown_or_contamination")>
        Protected m_IsBreakdownOrContamination As Boolean = False

        ''' <summary>
        ''' Same redundant False initializer as the flags above.
        ''' </summary>
        <DataMember(Name:="IsPowerOutage", EmitDefaultValue:=False)>
        <DataField("is_power_outage")>
        Protected m_IsPowerOutage As Boolean = False

        ''' <summary>
        ''' These three start as String.Empty, not Nothing, unlike the other string fields.
        ''' </summary>
        <DataMember(Name:="NameInformation", EmitDefaultValue:=False)>
        <DataField("name_information")>
        Protected m_NameInformation As String = String.Empty

        ''' <summary>
        ''' On a read, a missing AddressInformation element leaves this field Nothing rather than
        ''' String.Empty, because initializers are skipped. An empty string that was written comes
        ''' back as empty.
        ''' </summary>
        <DataMember(Name:="AddressInformation", EmitDefaultValue:=False)>
        <DataField("address_information")>
        Protected m_AddressInformation As String = String.Empty

        ''' <summary>
        ''' Starts as String.Empty in a new object. Since an empty string is not Nothing, it is
        ''' written to the payload.
        ''' </summary>
        <DataMember(Name:="EmployeeBenefitsProgram", EmitDefaultValue:=False)>
        <DataField("employee_benefits_program")>
        Protected m_EmployeeBenefitsProgram As String = String.Empty

        ''' <summary>
        ''' The = 0 is the Integer default, and a 0 is omitted from the payload. The id therefore
        ''' reads back as 0 whether it was set to 0 or was absent.
        ''' </summary>
        <DataMember(Name:="MobileHomeContentsCoverageTypeId", EmitDefaultValue:=False)>
        <DataField("mobilehomecontentscoveragetype_id")>
        Protected m_MobileHomeContentsCoverageTypeId As Integer = 0

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IfAnyBasis", EmitDefaultValue:=False)>
        <DataField("if_any_basis")>
        Protected m_IfAnyBasis As Boolean

        ''' <summary>
        ''' Free text column; Nothing is omitted.
        ''' </summary>
        <DataMember(Name:="PropertyDescription", EmitDefaultValue:=False)>
        <DataField("property_description")>
        Protected m_PropertyDescription As String

        ''' <summary>
        ''' Free text kept apart from PropertyDescription. Each has its own column.
        ''' </summary>
        <DataMember(Name:="CoverageDescription", EmitDefaultValue:=False)>
        <DataField("coverage_description")>
        Protected m_CoverageDescription As String

        ''' <summary>
        ''' Boolean flag; False does not appear in the payload.
        ''' </summary>
        <DataMember(Name:="IsBurglaryAndRobbery", EmitDefaultValue:=False)>
        <DataField("is_burglary_and_robbery")>
        Protected m_IsBurglaryAndRobbery As Boolean

        ''' <summary>
        ''' Integer count of pools; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="NumberOfSwimmingPools", EmitDefaultValue:=False)>
        <DataField("number_of_swimming_pools")>
        Protected m_NumberOfSwimmingPools As Integer

        ''' <summary>
        ''' Integer count; not serialized when 0.
        ''' </summary>
        <DataMember(Name:="NumberOfAmusementAreas", EmitDefaultValue:=False)>
        <DataField("number_of_amusement_areas")>
        Protected m_NumberOfAmusementAreas As Integer

        ''' <summary>
        ''' Integer count of car trips, independent of NumberOfDriverTrips.
        ''' </summary>
        <DataMember(Name:="TotalNumberOfCarTrips", EmitDefaultValue:=False)>
        <DataField("total_number_of_car_trips")>
        Protected m_TotalNumberOfCarTrips As Integer

        ''' <summary>
        ''' Boolean; False is left out.
        ''' </summary>
        <DataMember(Name:="IsIncreasedPeriodOfRestoration", EmitDefaultValue:=False)>
        <DataField("is_increased_period_of_restoration")>
        Protected m_IsIncreasedPeriodOfRestoration As Boolean

        ''' <summary>
        ''' Another employee count in its own column. Nothing here derives it from
        ''' NumberOfEmployees.
        ''' </summary>
        <DataMember(Name:="NumberOfRatableEmployees", EmitDefaultValue:=False)>
        <DataField("number_of_ratable_employees")>
        Protected m_NumberOfRatableEmployees As Integer

        ''' <summary>
        ''' Integer type id. IsFaithfulPerformanceOfDuty further down is a separate Boolean, and
        ''' nothing here keeps them in step.
        ''' </summary>
        <DataMember(Name:="FaithfulPerformanceOfDutyTypeId", EmitDefaultValue:=False)>
        <DataField("faithfulperformanceofdutytype_id")>
        Protected m_FaithfulPerformanceOfDutyTypeId As Integer

        ''' <summary>
        ''' Integer schedule type id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="EmployeeTheftScheduleTypeId", EmitDefaultValue:=False)>
        <DataField("employeetheftscheduletype_id")>
        Protected m_EmployeeTheftScheduleTypeId As Integer

        ''' <summary>
        ''' Separate from NumberOfAdditionalPremises further down; the class does not add them
        ''' together.
        ''' </summary>
        <DataMember(Name:="NumberOfPremises", EmitDefaultValue:=False)>
        <DataField("number_of_premises")>
        Protected m_NumberOfPremises As Integer

        ''' <summary>
        ''' Generic start date as an InsDateTime in its own column.
        ''' </summary>
        <DataMember(Name:="FromDate", EmitDefaultValue:=False)>
        <DataField("from_date")>
        Protected m_FromDate As InsDateTime

        ''' <summary>
        ''' Generic end date, paired by name with FromDate.
        ''' </summary>
        <DataMember(Name:="ToDate", EmitDefaultValue:=False)>
        <DataField("to_date")>
        Protected m_ToDate As InsDateTime

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsRequireRecordOfChecks", EmitDefaultValue:=False)>
        <DataField("is_require_record_of_checks")>
        Protected m_IsRequireRecordOfChecks As Boolean

        ''' <summary>
        ''' Boolean column stored as given.
        ''' </summary>
        <DataMember(Name:="IsIncludeGuestsProperty", EmitDefaultValue:=False)>
        <DataField("is_include_guests_property")>
        Protected m_IsIncludeGuestsProperty As Boolean

        ''' <summary>
        ''' Boolean; a missing element reads as False.
        ''' </summary>
        <DataMember(Name:="IncludeSellingPrice", EmitDefaultValue:=False)>
        <DataField("include_selling_price")>
        Protected m_IncludeSellingPrice As Boolean

        ''' <summary>
        ''' Integer count kept apart from NumberOfPremises.
        ''' </summary>
        <DataMember(Name:="NumberOfAdditionalPremises", EmitDefaultValue:=False)>
        <DataField("number_of_additional_premises")>
        Protected m_NumberOfAdditionalPremises As Integer

        ''' <summary>
        ''' Boolean set independently of FaithfulPerformanceOfDutyTypeId.
        ''' </summary>
        <DataMember(Name:="IsFaithfulPerformanceOfDuty", EmitDefaultValue:=False)>
        <DataField("is_faithful_performance_of_duty")>
        Protected m_IsFaithfulPerformanceOfDuty As Boolean

        ''' <summary>
        ''' Text column; Nothing is omitted.
        ''' </summary>
        <DataMember(Name:="DesignatedJobSite", EmitDefaultValue:=False)>
        <DataField("designated_job_site")>
        Protected m_DesignatedJobSite As String

        ''' <summary>
        ''' Integer count; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="NumberOfBurials", EmitDefaultValue:=False)>
        <DataField("number_of_burials")>
        Protected m_NumberOfBurials As Integer

        ''' <summary>
        ''' Integer count; not tied to NumberOfBurials by anything here.
        ''' </summary>
        <DataMember(Name:="NumberOfBodies", EmitDefaultValue:=False)>
        <DataField("number_of_bodies")>
        Protected m_NumberOfBodies As Integer

        ''' <summary>
        ''' Integer count of counselors; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="NumberOfPastoralCounselors", EmitDefaultValue:=False)>
        <DataField("number_of_pastoral_counselors")>
        Protected m_NumberOfPastoralCounselors As Integer

        ''' <summary>
        ''' Free text. DescriptionOfOperationsTypeId further down is a separate Integer column, and
        ''' the two need not agree.
        ''' </summary>
        <DataMember(Name:="DescriptionOfOperations", EmitDefaultValue:=False)>
        <DataField("description_of_operations")>
        Protected m_DescriptionOfOperations As String

        ''' <summary>
        ''' Text column stored as given.
        ''' </summary>
        <DataMember(Name:="ProductDescription", EmitDefaultValue:=False)>
        <DataField("product_description")>
        Protected m_ProductDescription As String

        ''' <summary>
        ''' Four Decimal sales figures, this one and the three that follow, each in its own column.
        ''' No total is stored.
        ''' </summary>
        <DataMember(Name:="SalesManufacturers", EmitDefaultValue:=False)>
        <DataField("sales_manufacturers")>
        Protected m_SalesManufacturers As Decimal

        ''' <summary>
        ''' Decimal sales amount; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="SalesRestaurants", EmitDefaultValue:=False)>
        <DataField("sales_restaurants")>
        Protected m_SalesRestaurants As Decimal

        ''' <summary>
        ''' The serialized name SalesPackage_Stores has an underscore that the field name and the
        ''' column do not. Payloads carry the underscored form, and changing the Name would stop
        ''' existing payloads from binding to this field.
        ''' </summary>
        <DataMember(Name:="SalesPackage_Stores", EmitDefaultValue:=False)>
        <DataField("sales_package_stores")>
        Protected m_SalesPackageStores As Decimal

        ''' <summary>
        ''' Last of the four sales figures; 0 is not serialized.
        ''' </summary>
        <DataMember(Name:="SalesClubs", EmitDefaultValue:=False)>
        <DataField("sales_clubs")>
        Protected m_SalesClubs As Decimal

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsLimitationOfCoverageToInsuredPremises", EmitDefaultValue:=False)>
        <DataField("is_limitation_of_coverage_to_insured_premises")>
        Protected m_IsLimitationOfCoverageToInsuredPremises As Boolean

        ''' <summary>
        ''' Boolean; a missing element reads as False.
        ''' </summary>
        <DataMember(Name:="IsAgreedValue", EmitDefaultValue:=False)>
        <DataField("is_agreed_value")>
        Protected m_IsAgreedValue As Boolean

        ''' <summary>
        ''' Integer here, whereas ExtendedPeriodOfIndemnityOptionTypeId further down is a Short.
        ''' Copying between them needs a narrowing conversion.
        ''' </summary>
        <DataMember(Name:="IndemnityOptionTypeId", EmitDefaultValue:=False)>
        <DataField("indemnityoptiontype_id")>
        Protected m_IndemnityOptionTypeId As Integer

        ''' <summary>
        ''' Integer computation method id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="ComputationMethodTypeId", EmitDefaultValue:=False)>
        <DataField("computationmethodtype_id")>
        Protected m_ComputationMethodTypeId As Integer

        ''' <summary>
        ''' Integer construction type id; dropped from the payload at 0.
        ''' </summary>
        <DataMember(Name:="ConstructionTypeId", EmitDefaultValue:=False)>
        <DataField("constructiontype_id")>
        Protected m_ConstructionTypeId As Integer

        ''' <summary>
        ''' Boolean stored as given.
        ''' </summary>
        <DataMember(Name:="IsAdditionalInsurableInterests", EmitDefaultValue:=False)>
        <DataField("is_additional_insurable_interests")>
        Protected m_IsAdditionalInsurableInterests As Boolean

        ''' <summary>
        ''' Separate from ExceptedCauseOfLossTypeId further down. Each id has its own column.
        ''' </summary>
        <DataMember(Name:="CauseOfLossTypeId", EmitDefaultValue:=False)>
        <DataField("causeoflosstype_id")>
        Protected m_CauseOfLossTypeId As Integer

        ''' <summary>
        ''' Independent of ExcludeEarthquake further down. Both can be True at once, since nothing
        ''' here makes them exclusive.
        ''' </summary>
        <DataMember(Name:="IsEarthquakeApplies", EmitDefaultValue:=False)>
        <DataField("is_earthquake_applies")>
        Protected m_IsEarthquakeApplies As Boolean

        ''' <summary>
        ''' A Decimal premium kept apart from ManualPremium. A 0 is omitted.
        ''' </summary>
        <DataMember(Name:="EarthquakeManualPremium", EmitDefaultValue:=False)>
        <DataField("earthquake_manual_premium")>
        Protected m_EarthquakeManualPremium As Decimal

        ''' <summary>
        ''' Boolean exclusion flag; False is not serialized.
        ''' </summary>
        <DataMember(Name:="IsExcludeWindstorm", EmitDefaultValue:=False)>
        <DataField("is_exclude_windstorm")>
        Protected m_IsExcludeWindstorm As Boolean

        ''' <summary>
        ''' Integer inflation guard id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="InflationGuardTypeId", EmitDefaultValue:=False)>
        <DataField("inflationguardtype_id")>
        Protected m_InflationGuardTypeId As Integer

        ''' <summary>
        ''' Integer id; not serialized when 0.
        ''' </summary>
        <DataMember(Name:="BusinessPropertyTypeId", EmitDefaultValue:=False)>
        <DataField("businesspropertytype_id")>
        Protected m_BusinessPropertyTypeId As Integer

        ''' <summary>
        ''' Column basicgroupiiratetype_id, the lowercase form of the serialized name.
        ''' </summary>
        <DataMember(Name:="BasicGroupIIRateTypeId", EmitDefaultValue:=False)>
        <DataField("basicgroupiiratetype_id")>
        Protected m_BasicGroupIIRateTypeId As Integer

        ''' <summary>
        ''' Integer id with its own column, independent of CauseOfLossTypeId.
        ''' </summary>
        <DataMember(Name:="ExceptedCauseOfLossTypeId", EmitDefaultValue:=False)>
        <DataField("exceptedcauseoflosstype_id")>
        Protected m_ExceptedCauseOfLossTypeId As Integer

        ''' <summary>
        ''' Integer id; 0 is left out.
        ''' </summary>
        <DataMember(Name:="MasonryVeneerLimitationPercentageTypeId", EmitDefaultValue:=False)>
        <DataField("masonryveneerlimitationpercentagetype_id")>
        Protected m_MasonryVeneerLimitationPercentageTypeId As Integer

        ''' <summary>
        ''' Integer id, separate from PersonalPropertyRateGradeTypeId further down.
        ''' </summary>
        <DataMember(Name:="PersonalPropertyTypeId", EmitDefaultValue:=False)>
        <DataField("personalpropertytype_id")>
        Protected m_PersonalPropertyTypeId As Integer

        ''' <summary>
        ''' Integer id; dropped from the payload at 0.
        ''' </summary>
        <DataMember(Name:="RatingConstructionProtectionCodeTypeId", EmitDefaultValue:=False)>
        <DataField("ratingconstructionprotectioncodetype_id")>
        Protected m_RatingConstructionProtectionCodeTypeId As Integer

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsBusinessIncomePremiumAdjustment", EmitDefaultValue:=False)>
        <DataField("is_business_income_premium_adjustment")>
        Protected m_IsBusinessIncomePremiumAdjustment As Boolean

        ''' <summary>
        ''' Boolean stored as given.
        ''' </summary>
        <DataMember(Name:="IsApartmentOrCondominium", EmitDefaultValue:=False)>
        <DataField("is_apartment_or_condominium")>
        Protected m_IsApartmentOrCondominium As Boolean

        ''' <summary>
        ''' Boolean column; a missing element reads as False.
        ''' </summary>
        <DataMember(Name:="IsLimitExcludesCostOfPowerHeatRefrigeration", EmitDefaultValue:=False)>
        <DataField("is_limit_excludes_cost_of_power_heat_refrigeration")>
        Protected m_IsLimitExcludesCostOfPowerHeatRefrigeration As Boolean

        ''' <summary>
        ''' Integer id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="BusinessIncomeTypeId", EmitDefaultValue:=False)>
        <DataField("businessincometype_id")>
        Protected m_BusinessIncomeTypeId As Integer

        ''' <summary>
        ''' Integer id, separate from InterruptionByCivilAuthorityDays further down, which is a raw
        ''' day count.
        ''' </summary>
        <DataMember(Name:="CivilAuthorityIncreasedCoveragePeriodTypeId", EmitDefaultValue:=False)>
        <DataField("civilauthorityincreasedcoverageperiodtype_id")>
        Protected m_CivilAuthorityIncreasedCoveragePeriodTypeId As Integer

        ''' <summary>
        ''' Integer time period id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="TimePeriodTypeId", EmitDefaultValue:=False)>
        <DataField("timeperiodtype_id")>
        Protected m_TimePeriodTypeId As Integer

        ''' <summary>
        ''' Integer id kept apart from WaitingPeriodHours further down. Both can be set
        ''' independently.
        ''' </summary>
        <DataMember(Name:="WaitingPeriodTypeId", EmitDefaultValue:=False)>
        <DataField("waitingperiodtype_id")>
        Protected m_WaitingPeriodTypeId As Integer

        ''' <summary>
        ''' Integer id; dropped from the payload when 0.
        ''' </summary>
        <DataMember(Name:="ExtendedPeriodTypeId", EmitDefaultValue:=False)>
        <DataField("extendedperiodtype_id")>
        Protected m_ExtendedPeriodTypeId As Integer

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsMaximumPeriod", EmitDefaultValue:=False)>
        <DataField("is_maximum_period")>
        Protected m_IsMaximumPeriod As Boolean

        ''' <summary>
        ''' An Integer type id, not the NumberOfDays count earlier in the class. Each has its own
        ''' column.
        ''' </summary>
        <DataMember(Name:="NumberOfDaysTypeId", EmitDefaultValue:=False)>
        <DataField("numberofdaystype_id")>
        Protected m_NumberOfDaysTypeId As Integer

        ''' <summary>
        ''' Boolean stored as given.
        ''' </summary>
        <DataMember(Name:="IsOrdinaryPayrollLimitationExclusion", EmitDefaultValue:=False)>
        <DataField("is_ordinary_payroll_limitation_exclusion")>
        Protected m_IsOrdinaryPayrollLimitationExclusion As Boolean

        ''' <summary>
        ''' Mercantile, manufacturing and rental square footage are three Integer columns with no
        ''' stored total.
        ''' </summary>
        <DataMember(Name:="SquareFeetUsedMercantile", EmitDefaultValue:=False)>
        <DataField("square_feet_used_mercantile")>
        Protected m_SquareFeetUsedMercantile As Integer

        ''' <summary>
        ''' Integer square footage; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="SquareFeetUsedManufacturing", EmitDefaultValue:=False)>
        <DataField("square_feet_used_manufacturing")>
        Protected m_SquareFeetUsedManufacturing As Integer

        ''' <summary>
        ''' Integer square footage; not serialized when 0.
        ''' </summary>
        <DataMember(Name:="SquareFeetUsedRental", EmitDefaultValue:=False)>
        <DataField("square_feet_used_rental")>
        Protected m_SquareFeetUsedRental As Integer

        ''' <summary>
        ''' Integer count of months; no range is checked here.
        ''' </summary>
        <DataMember(Name:="NumberOfMonths", EmitDefaultValue:=False)>
        <DataField("number_of_months")>
        Protected m_NumberOfMonths As Integer

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsDwellingStructure", EmitDefaultValue:=False)>
        <DataField("is_dwelling_structure")>
        Protected m_IsDwellingStructure As Boolean

        ''' <summary>
        ''' Boolean; a missing element reads as False.
        ''' </summary>
        <DataMember(Name:="IsExcludeBusinessIncome", EmitDefaultValue:=False)>
        <DataField("is_exclude_business_income")>
        Protected m_IsExcludeBusinessIncome As Boolean

        ''' <summary>
        ''' Boolean exclusion flag with its own column.
        ''' </summary>
        <DataMember(Name:="IsVehicleExclusion", EmitDefaultValue:=False)>
        <DataField("is_vehicle_exclusion")>
        Protected m_IsVehicleExclusion As Boolean

        ''' <summary>
        ''' The column is is_antivirus_waiver, with no underscore between anti and virus, although
        ''' the name splits them.
        ''' </summary>
        <DataMember(Name:="IsAntiVirusWaiver", EmitDefaultValue:=False)>
        <DataField("is_antivirus_waiver")>
        Protected m_IsAntiVirusWaiver As Boolean

        ''' <summary>
        ''' Integer location type id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="LocationTypeId", EmitDefaultValue:=False)>
        <DataField("locationtype_id")>
        Protected m_LocationTypeId As Integer

        ''' <summary>
        ''' Decimal rate stored as given. This class does not recompute it even when
        ''' IsRecomputeBlanketAverageRate is True.
        ''' </summary>
        <DataMember(Name:="AverageRate", EmitDefaultValue:=False)>
        <DataField("average_rate")>
        Protected m_AverageRate As Decimal

        ''' <summary>
        ''' Month and day are separate Integers with no year and no range check in this class. An
        ''' unset month reads as 0, which lies outside 1 to 12, so it cannot be mistaken for a real
        ''' month.
        ''' </summary>
        <DataMember(Name:="EffectiveMonth", EmitDefaultValue:=False)>
        <DataField("effective_month")>
        Protected m_EffectiveMonth As Integer

        ''' <summary>
        ''' An unset day reads as 0, outside 1 to 31. The day is not checked against the month, so 2
        ''' and 31 can be stored together.
        ''' </summary>
        <DataMember(Name:="EffectiveDay", EmitDefaultValue:=False)>
        <DataField("effective_day")>
        Protected m_EffectiveDay As Integer

        ''' <summary>
        ''' Same layout as the effective month and day: no year, no range check, and 0 when unset or
        ''' omitted.
        ''' </summary>
        <DataMember(Name:="ExpirationMonth", EmitDefaultValue:=False)>
        <DataField("expiration_month")>
        Protected m_ExpirationMonth As Integer

        ''' <summary>
        ''' Not checked against ExpirationMonth; a pair such as 4 and 31 is stored as given.
        ''' </summary>
        <DataMember(Name:="ExpirationDay", EmitDefaultValue:=False)>
        <DataField("expiration_day")>
        Protected m_ExpirationDay As Integer

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsLimitToRobberyOnly", EmitDefaultValue:=False)>
        <DataField("is_limit_to_robbery_only")>
        Protected m_IsLimitToRobberyOnly As Boolean

        ''' <summary>
        ''' Boolean stored as given.
        ''' </summary>
        <DataMember(Name:="IsWindstormOrHailDeductiblePercentage", EmitDefaultValue:=False)>
        <DataField("is_windstorm_or_hail_deductible_percentage")>
        Protected m_IsWindstormOrHailDeductiblePercentage As Boolean

        ''' <summary>
        ''' Boolean; a missing element reads as False.
        ''' </summary>
        <DataMember(Name:="IsWithExtraExpense", EmitDefaultValue:=False)>
        <DataField("is_with_extra_expense")>
        Protected m_IsWithExtraExpense As Boolean

        ''' <summary>
        ''' A stored flag only. Nothing in this class acts on it to change AverageRate.
        ''' </summary>
        <DataMember(Name:="IsRecomputeBlanketAverageRate", EmitDefaultValue:=False)>
        <DataField("is_recompute_blanket_average_rate")>
        Protected m_IsRecomputeBlanketAverageRate As Boolean

        ''' <summary>
        ''' Integer id independent of the IsPowerSupply flag.
        ''' </summary>
        <DataMember(Name:="PowerSupplyTypeId", EmitDefaultValue:=False)>
        <DataField("powersupplytype_id")>
        Protected m_PowerSupplyTypeId As Integer

        ''' <summary>
        ''' Integer id independent of the IsCommunicationSupply flag.
        ''' </summary>
        <DataMember(Name:="CommunicationSupplyTypeId", EmitDefaultValue:=False)>
        <DataField("communicationsupplytype_id")>
        Protected m_CommunicationSupplyTypeId As Integer

        ''' <summary>
        ''' Same as AdjustmentFactor: an unset or omitted factor reads as 0, not 1.
        ''' </summary>
        <DataMember(Name:="DepositPremiumFactor", EmitDefaultValue:=False)>
        <DataField("deposit_premium_factor")>
        Protected m_DepositPremiumFactor As Decimal

        ''' <summary>
        ''' A Decimal, not a Boolean, so it holds an amount rather than a yes-or-no value. A 0 is
        ''' omitted.
        ''' </summary>
        <DataMember(Name:="TaxExcludedFromAllCausesOfLossExceptTheft", EmitDefaultValue:=False)>
        <DataField("tax_excluded_from_all_causes_of_loss_except_theft")>
        Protected m_TaxExcludedFromAllCausesOfLossExceptTheft As Decimal

        ''' <summary>
        ''' Boolean; False is not serialized.
        ''' </summary>
        <DataMember(Name:="IsManufacturersConsequentialLossAssumption", EmitDefaultValue:=False)>
        <DataField("is_manufacturers_consequential_loss_assumption")>
        Protected m_IsManufacturersConsequentialLossAssumption As Boolean

        ''' <summary>
        ''' The field is m_RatingTypeIdId, but the serialized name is RatingTypeId and the column is
        ''' ratingtype_id. Only the two attribute strings reach the payload and the table. Renaming
        ''' the field changes neither, though every reference in this partial class and in derived
        ''' classes must follow it, since the field is Protected.
        ''' </summary>
        <DataMember(Name:="RatingTypeId", EmitDefaultValue:=False)>
        <DataField("ratingtype_id")>
        Protected m_RatingTypeIdId As Integer

        ''' <summary>
        ''' Boolean flag stored as given.
        ''' </summary>
        <DataMember(Name:="IsBuildersRiskRenovation", EmitDefaultValue:=False)>
        <DataField("is_builders_risk_renovation")>
        Protected m_IsBuildersRiskRenovation As Boolean

        ''' <summary>
        ''' Integer monthly period id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="MonthlyPeriodTypeId", EmitDefaultValue:=False)>
        <DataField("monthlyperiodtype_id")>
        Protected m_MonthlyPeriodTypeId As Integer

        ''' <summary>
        ''' Integer id; dropped from the payload at 0.
        ''' </summary>
        <DataMember(Name:="MiningPropertiesBusinessIncomeTypeId", EmitDefaultValue:=False)>
        <DataField("miningpropertiesbusinessincometype_id")>
        Protected m_MiningPropertiesBusinessIncomeTypeId As Integer

        ''' <summary>
        ''' Integer id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="LimitsOnLossPaymentsTypeId", EmitDefaultValue:=False)>
        <DataField("limitsonlosspaymentstype_id")>
        Protected m_LimitsOnLossPaymentsTypeId As Integer

        ''' <summary>
        ''' Independent of IsIncludedInBlanketRating. Both columns are set separately.
        ''' </summary>
        <DataMember(Name:="IsAllIncludedInBlanketRating", EmitDefaultValue:=False)>
        <DataField("is_all_included_in_blanket_rating")>
        Protected m_IsAllIncludedInBlanketRating As Boolean

        ''' <summary>
        ''' Integer sprinkler type id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="SprinklerTypeId", EmitDefaultValue:=False)>
        <DataField("sprinklertype_id")>
        Protected m_SprinklerTypeId As Integer

        ''' <summary>
        ''' Whole feet as an Integer, while MilesToFireDepartment is a Decimal and can hold
        ''' fractions such as 2.5.
        ''' </summary>
        <DataMember(Name:="FeetToFireHydrant", EmitDefaultValue:=False)>
        <DataField("feet_to_fire_hydrant")>
        Protected m_FeetToFireHydrant As Integer

        ''' <summary>
        ''' A Decimal distance, so 0 reads the same whether it was set or omitted.
        ''' </summary>
        <DataMember(Name:="MilesToFireDepartment", EmitDefaultValue:=False)>
        <DataField("miles_to_fire_department")>
        Protected m_MilesToFireDepartment As Decimal

        ''' <summary>
        ''' Text column; Nothing is omitted.
        ''' </summary>
        <DataMember(Name:="JobClassification", EmitDefaultValue:=False)>
        <DataField("job_classification")>
        Protected m_JobClassification As String

        ''' <summary>
        ''' Stored as text, not as an id, so any value is kept unparsed.
        ''' </summary>
        <DataMember(Name:="ILFTable", EmitDefaultValue:=False)>
        <DataField("ilf_table")>
        Protected m_ILFTable As String

        ''' <summary>
        ''' The column is exclude_products_completed_ops, abbreviated, while the serialized name
        ''' spells out Operations.
        ''' </summary>
        <DataMember(Name:="ExcludeProductsCompletedOperations", EmitDefaultValue:=False)>
        <DataField("exclude_products_completed_ops")>
        Protected m_ExcludeProductsCompletedOperations As Boolean

        ''' <summary>
        ''' Column is_a_rated; the serialized name is IsARated.
        ''' </summary>
        <DataMember(Name:="IsARated", EmitDefaultValue:=False)>
        <DataField("is_a_rated")>
        Protected m_IsARated As Boolean

        ''' <summary>
        ''' ELPARate and ManualElpaRate are separate Decimal columns. Setting one leaves the other
        ''' unchanged.
        ''' </summary>
        <DataMember(Name:="ELPARate", EmitDefaultValue:=False)>
        <DataField("elpa_rate")>
        Protected m_ELPARate As Decimal

        ''' <summary>
        ''' The field and serialized name use Elpa in mixed case, unlike ELPARate, while the column
        ''' is the lowercase manual_elpa_rate.
        ''' </summary>
        <DataMember(Name:="ManualElpaRate", EmitDefaultValue:=False)>
        <DataField("manual_elpa_rate")>
        Protected m_ManualElpaRate As Decimal

        ''' <summary>
        ''' Integer id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="DeductiblePerTypeId", EmitDefaultValue:=False)>
        <DataField("deductiblepertype_id")>
        Protected m_DeductiblePerTypeId As Integer

        ''' <summary>
        ''' Integer id separate from PersonalPropertyTypeId.
        ''' </summary>
        <DataMember(Name:="PersonalPropertyRateGradeTypeId", EmitDefaultValue:=False)>
        <DataField("personalpropertyrategradetype_id")>
        Protected m_PersonalPropertyRateGradeTypeId As Integer

        ''' <summary>
        ''' Integer occupancy id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="CommercialOccupancyTypeId", EmitDefaultValue:=False)>
        <DataField("commercialoccupancytype_id")>
        Protected m_CommercialOccupancyTypeId As Integer

        ''' <summary>
        ''' Column protectionclass_id, with no type in its name, unlike most id columns here.
        ''' </summary>
        <DataMember(Name:="ProtectionClassId", EmitDefaultValue:=False)>
        <DataField("protectionclass_id")>
        Protected m_ProtectionClassId As Integer

        ''' <summary>
        ''' Integer id; not serialized when 0.
        ''' </summary>
        <DataMember(Name:="SpecialClassCodeTypeId", EmitDefaultValue:=False)>
        <DataField("specialclasscodetype_id")>
        Protected m_SpecialClassCodeTypeId As Integer

        ''' <summary>
        ''' Integer count; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="NumberOfCardHolders", EmitDefaultValue:=False)>
        <DataField("number_of_card_holders")>
        Protected m_NumberOfCardHolders As Integer

        ''' <summary>
        ''' EmitDefaultValue is True, so False is written out explicitly instead of being omitted.
        ''' With the default-omitting setting used by most members here, False and a missing element
        ''' would be the same thing on the wire.
        ''' </summary>
        <DataMember(Name:="ShouldSyncWithMasterCoverage", EmitDefaultValue:=True)>
        <DataField("should_sync_with_master_coverage")>
        Protected m_ShouldSyncWithMasterCoverage As Boolean

        ''' <summary>
        ''' FirstMillionPremium and SecondThroughFifthMillionPremium are separate Decimal amounts,
        ''' and no sum of them is stored.
        ''' </summary>
        <DataMember(Name:="FirstMillionPremium", EmitDefaultValue:=False)>
        <DataField("first_million_premium")>
        Protected m_FirstMillionPremium As Decimal

        ''' <summary>
        ''' Decimal premium; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="SecondThroughFifthMillionPremium", EmitDefaultValue:=False)>
        <DataField("second_through_fifth_million_premium")>
        Protected m_SecondThroughFifthMillionPremium As Decimal

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsInsuranceAgentOrManufacturerOrWholesaler", EmitDefaultValue:=False)>
        <DataField("is_insurance_agent_or_manufacturer_or_wholesaler")>
        Protected m_IsInsuranceAgentOrManufacturerOrWholesaler As Boolean

        ''' <summary>
        ''' Integer id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="DuplicateRecordsTypeId", EmitDefaultValue:=False)>
        <DataField("duplicaterecordstype_id")>
        Protected m_DuplicateRecordsTypeId As Integer

        ''' <summary>
        ''' Integer storage container id; dropped from the payload when 0.
        ''' </summary>
        <DataMember(Name:="StorageContainerTypeId", EmitDefaultValue:=False)>
        <DataField("storagecontainertype_id")>
        Protected m_StorageContainerTypeId As Integer

        ''' <summary>
        ''' Text column; Nothing is omitted.
        ''' </summary>
        <DataMember(Name:="ManufacturerName", EmitDefaultValue:=False)>
        <DataField("manufacturer_name")>
        Protected m_ManufacturerName As String

        ''' <summary>
        ''' Text stored as given.
        ''' </summary>
        <DataMember(Name:="ClassOrHourOfLabel", EmitDefaultValue:=False)>
        <DataField("class_or_hour_of_label")>
        Protected m_ClassOrHourOfLabel As String

        ''' <summary>
        ''' Text column; an empty string is still written.
        ''' </summary>
        <DataMember(Name:="IssuerOfLabel", EmitDefaultValue:=False)>
        <DataField("issuer_of_label")>
        Protected m_IssuerOfLabel As String

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsLibrary", EmitDefaultValue:=False)>
        <DataField("is_library")>
        Protected m_IsLibrary As Boolean

        ''' <summary>
        ''' Boolean stored as given.
        ''' </summary>
        <DataMember(Name:="IncludeTheftFromUnattendedVehicle", EmitDefaultValue:=False)>
        <DataField("include_theft_from_unattended_vehicle")>
        Protected m_IncludeTheftFromUnattendedVehicle As Boolean

        ''' <summary>
        ''' Boolean; a missing element reads as False.
        ''' </summary>
        <DataMember(Name:="IsNamedPerils", EmitDefaultValue:=False)>
        <DataField("is_named_perils")>
        Protected m_IsNamedPerils As Boolean

        ''' <summary>
        ''' Independent of CoinsuranceTypeId. Setting this flag does not clear that id.
        ''' </summary>
        <DataMember(Name:="WaiveCoinsurance", EmitDefaultValue:=False)>
        <DataField("waive_coinsurance")>
        Protected m_WaiveCoinsurance As Boolean

        ''' <summary>
        ''' Boolean flag; False is not serialized.
        ''' </summary>
        <DataMember(Name:="ExcludingOtherStock", EmitDefaultValue:=False)>
        <DataField("excluding_other_stock")>
        Protected m_ExcludingOtherStock As Boolean

        ''' <summary>
        ''' A Boolean despite its name, so it records a yes-or-no value, not a cost.
        ''' </summary>
        <DataMember(Name:="ReplacementCost", EmitDefaultValue:=False)>
        <DataField("replacement_cost")>
        Protected m_ReplacementCost As Boolean

        ''' <summary>
        ''' Decimal minimum premium with EmitDefaultValue:=False, unlike MinimumPremiumAdjustment
        ''' further down, which is written even when 0.
        ''' </summary>
        <DataMember(Name:="MinimumPremiumFullterm", EmitDefaultValue:=False)>
        <DataField("minimum_premium_fullterm")>
        Protected m_MinimumPremiumFullterm As Decimal

        ''' <summary>
        ''' Boolean flag stored as given.
        ''' </summary>
        <DataMember(Name:="IsFarmMachinery", EmitDefaultValue:=False)>
        <DataField("is_farm_machinery")>
        Protected m_IsFarmMachinery As Boolean

        ''' <summary>
        ''' Boolean; False is omitted.
        ''' </summary>
        <DataMember(Name:="ConstructionMaterialsHandlingEquipment", EmitDefaultValue:=False)>
        <DataField("construction_materials_handling_equipment")>
        Protected m_ConstructionMaterialsHandlingEquipment As Boolean

        ''' <summary>
        ''' Boolean; a missing element reads as False.
        ''' </summary>
        <DataMember(Name:="IsPropertyNormallyCarriedByYou", EmitDefaultValue:=False)>
        <DataField("is_property_normally_carried_by_you")>
        Protected m_IsPropertyNormallyCarriedByYou As Boolean

        ''' <summary>
        ''' MinimumDeductible and MaximumDeductible are stored independently. This class does not
        ''' check that the minimum is not above the maximum.
        ''' </summary>
        <DataMember(Name:="MinimumDeductible", EmitDefaultValue:=False)>
        <DataField("minimum_deductible")>
        Protected m_MinimumDeductible As Decimal

        ''' <summary>
        ''' Decimal maximum; 0 is omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="MaximumDeductible", EmitDefaultValue:=False)>
        <DataField("maximum_deductible")>
        Protected m_MaximumDeductible As Decimal

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsInside", EmitDefaultValue:=False)>
        <DataField("is_inside")>
        Protected m_IsInside As Boolean

        ''' <summary>
        ''' Boolean column stored as given.
        ''' </summary>
        <DataMember(Name:="BreakageMarringScratchingOrExposureToLight", EmitDefaultValue:=False)>
        <DataField("breakage_marring_scratching_or_exposure_to_light")>
        Protected m_BreakageMarringScratchingOrExposureToLight As Boolean

        ''' <summary>
        ''' A single InsDateTime with no paired end date.
        ''' </summary>
        <DataMember(Name:="PermissionToOccupyAfter", EmitDefaultValue:=False)>
        <DataField("permission_to_occupy_after")>
        Protected m_PermissionToOccupyAfter As InsDateTime

        ''' <summary>
        ''' Boolean exclusion flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="HasFreezingExclusion", EmitDefaultValue:=False)>
        <DataField("has_freezing_exclusion")>
        Protected m_HasFreezingExclusion As Boolean

        ''' <summary>
        ''' Boolean stored as given.
        ''' </summary>
        <DataMember(Name:="HasExplosionRuptureOrBursting", EmitDefaultValue:=False)>
        <DataField("has_explosion_rupture_or_bursting")>
        Protected m_HasExplosionRuptureOrBursting As Boolean

        ''' <summary>
        ''' Boolean; a missing element reads as False.
        ''' </summary>
        <DataMember(Name:="HasMechanicalBreakdown", EmitDefaultValue:=False)>
        <DataField("has_mechanical_breakdown")>
        Protected m_HasMechanicalBreakdown As Boolean

        ''' <summary>
        ''' Boolean flag with its own column.
        ''' </summary>
        <DataMember(Name:="HasElectricCurrents", EmitDefaultValue:=False)>
        <DataField("has_electric_currents")>
        Protected m_HasElectricCurrents As Boolean

        ''' <summary>
        ''' Boolean; False is not serialized.
        ''' </summary>
        <DataMember(Name:="IsEmployeeOwned", EmitDefaultValue:=False)>
        <DataField("is_employee_owned")>
        Protected m_IsEmployeeOwned As Boolean

        ''' <summary>
        ''' Boolean flag, separate from IsToolsLeasedOrRented further down.
        ''' </summary>
        <DataMember(Name:="IsLeasedRented", EmitDefaultValue:=False)>
        <DataField("is_leased_rented")>
        Protected m_IsLeasedRented As Boolean

        ''' <summary>
        ''' Boolean stored as given.
        ''' </summary>
        <DataMember(Name:="HasScheduleOnFile", EmitDefaultValue:=False)>
        <DataField("has_schedule_on_file")>
        Protected m_HasScheduleOnFile As Boolean

        ''' <summary>
        ''' Boolean restriction flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="HasBoomRestriction", EmitDefaultValue:=False)>
        <DataField("has_boom_restriction")>
        Protected m_HasBoomRestriction As Boolean

        ''' <summary>
        ''' The override flag, its reason type id and its comment are stored independently. This
        ''' class does not require a reason or comment when the flag is True, nor clear them when it
        ''' is False.
        ''' </summary>
        <DataMember(Name:="HasOverrideDepositPremium", EmitDefaultValue:=False)>
        <DataField("has_override_deposit_premium")>
        Protected m_HasOverrideDepositPremium As Boolean

        ''' <summary>
        ''' A reason id of 0 is omitted, so a reader cannot tell an unset reason from an explicit 0.
        ''' </summary>
        <DataMember(Name:="OverrideDepositPremiumReasonTypeId", EmitDefaultValue:=False)>
        <DataField("overridedepositpremiumreasontype_id")>
        Protected m_OverrideDepositPremiumReasonTypeId As Integer

        ''' <summary>
        ''' Text stored as given, whatever HasOverrideDepositPremium holds.
        ''' </summary>
        <DataMember(Name:="OverrideComment", EmitDefaultValue:=False)>
        <DataField("override_comment")>
        Protected m_OverrideComment As String

        ''' <summary>
        ''' Year is an Integer, so an unset year reads as 0 and is omitted from the payload.
        ''' </summary>
        <DataMember(Name:="Year", EmitDefaultValue:=False)>
        <DataField("year")>
        Protected m_Year As Integer

        ''' <summary>
        ''' Text column; Nothing is omitted.
        ''' </summary>
        <DataMember(Name:="Model", EmitDefaultValue:=False)>
        <DataField("model")>
        Protected m_Model As String

        ''' <summary>
        ''' Text, so a serial number keeps any leading zeros or letters as entered.
        ''' </summary>
        <DataMember(Name:="SerialNumber", EmitDefaultValue:=False)>
        <DataField("serial_number")>
        Protected m_SerialNumber As String

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="LoanedToOthersAtJobsite", EmitDefaultValue:=False)>
        <DataField("loaned_to_others_at_jobsite")>
        Protected m_LoanedToOthersAtJobsite As Boolean

        ''' <summary>
        ''' Integer radius, separate from RadiusTypeId and WithinMiles further down. Nothing here
        ''' relates them.
        ''' </summary>
        <DataMember(Name:="OperatingRadius", EmitDefaultValue:=False)>
        <DataField("operating_radius")>
        Protected m_OperatingRadius As Integer

        ''' <summary>
        ''' Boolean stored as given.
        ''' </summary>
        <DataMember(Name:="HasLoadingUnloading", EmitDefaultValue:=False)>
        <DataField("has_loading_unloading")>
        Protected m_HasLoadingUnloading As Boolean

        ''' <summary>
        ''' Integer distance in whole units; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="WithinMiles", EmitDefaultValue:=False)>
        <DataField("within_miles")>
        Protected m_WithinMiles As Integer

        ''' <summary>
        ''' Text column; Nothing is omitted.
        ''' </summary>
        <DataMember(Name:="City", EmitDefaultValue:=False)>
        <DataField("city")>
        Protected m_City As String

        ''' <summary>
        ''' Integer state id; 0 is dropped from the payload.
        ''' </summary>
        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        <DataField("state_id")>
        Protected m_StateId As Integer

        ''' <summary>
        ''' First of five excluded-goods flags. Each is its own column, and any combination can be
        ''' stored.
        ''' </summary>
        <DataMember(Name:="ExcludedLivestockOrPoultry", EmitDefaultValue:=False)>
        <DataField("excluded_livestock_or_poultry")>
        Protected m_ExcludedLivestockOrPoultry As Boolean

        ''' <summary>
        ''' Independent Boolean; False is omitted.
        ''' </summary>
        <DataMember(Name:="ExcludedLiquor", EmitDefaultValue:=False)>
        <DataField("excluded_liquor")>
        Protected m_ExcludedLiquor As Boolean

        ''' <summary>
        ''' Independent Boolean with its own column.
        ''' </summary>
        <DataMember(Name:="ExcludedTobacco", EmitDefaultValue:=False)>
        <DataField("excluded_tobacco")>
        Protected m_ExcludedTobacco As Boolean

        ''' <summary>
        ''' Independent Boolean; a missing element reads as False.
        ''' </summary>
        <DataMember(Name:="ExcludedFursOrFurTrimmedGarments", EmitDefaultValue:=False)>
        <DataField("excluded_furs_or_fur_trimmed_garments")>
        Protected m_ExcludedFursOrFurTrimmedGarments As Boolean

        ''' <summary>
        ''' Last of the five excluded-goods flags.
        ''' </summary>
        <DataMember(Name:="ExcludedEggs", EmitDefaultValue:=False)>
        <DataField("excluded_eggs")>
        Protected m_ExcludedEggs As Boolean

        ''' <summary>
        ''' Text column, independent of Model and Year.
        ''' </summary>
        <DataMember(Name:="Make", EmitDefaultValue:=False)>
        <DataField("make")>
        Protected m_Make As String

        ''' <summary>
        ''' Stored as text with no format or length check in this class.
        ''' </summary>
        <DataMember(Name:="VIN", EmitDefaultValue:=False)>
        <DataField("vin")>
        Protected m_VIN As String

        ''' <summary>
        ''' Text, separate from the ShippedFromDate date column further down.
        ''' </summary>
        <DataMember(Name:="ShippedFrom", EmitDefaultValue:=False)>
        <DataField("shipped_from")>
        Protected m_ShippedFrom As String

        ''' <summary>
        ''' Text, separate from the ShippedToDate date column.
        ''' </summary>
        <DataMember(Name:="ShippedTo", EmitDefaultValue:=False)>
        <DataField("shipped_to")>
        Protected m_ShippedTo As String

        ''' <summary>
        ''' Integer count of shipments; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="NumberOfShipments", EmitDefaultValue:=False)>
        <DataField("number_of_shipments")>
        Protected m_NumberOfShipments As Integer

        ''' <summary>
        ''' Integer count, not checked against TotalNumberOfCars.
        ''' </summary>
        <DataMember(Name:="NumberOfVehicles", EmitDefaultValue:=False)>
        <DataField("number_of_vehicles")>
        Protected m_NumberOfVehicles As Integer

        ''' <summary>
        ''' Integer count; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="NumberOfSalesRepresentatives", EmitDefaultValue:=False)>
        <DataField("number_of_sales_representatives")>
        Protected m_NumberOfSalesRepresentatives As Integer

        ''' <summary>
        ''' Separate from PeriodOfLossExtensionDays further down. Both are Integer day counts in
        ''' their own columns.
        ''' </summary>
        <DataMember(Name:="DaysOfLossExtension", EmitDefaultValue:=False)>
        <DataField("days_of_loss_extension")>
        Protected m_DaysOfLossExtension As Integer

        ''' <summary>
        ''' A False value is not written, so a payload can carry the Is-prefixed twin further down
        ''' without this element.
        ''' </summary>
        <DataMember(Name:="HasInventoryShortageEndorsement", EmitDefaultValue:=False)>
        <DataField("has_inventory_shortage_endorsement")>
        Protected m_HasInventoryShortageEndorsement As Boolean

        ''' <summary>
        ''' Boolean; a missing element reads as False.
        ''' </summary>
        <DataMember(Name:="HasFloodEarthMovementExclusion", EmitDefaultValue:=False)>
        <DataField("has_flood_earth_movement_exclusion")>
        Protected m_HasFloodEarthMovementExclusion As Boolean

        ''' <summary>
        ''' Boolean flag stored as given.
        ''' </summary>
        <DataMember(Name:="HasLeakageOfRefrigerantExclusion", EmitDefaultValue:=False)>
        <DataField("has_leakage_of_refrigerant_exclusion")>
        Protected m_HasLeakageOfRefrigerantExclusion As Boolean

        ''' <summary>
        ''' An Integer count, while the CoveredHoles members further down are text. The count is not
        ''' checked against them.
        ''' </summary>
        <DataMember(Name:="NumberOfHoles", EmitDefaultValue:=False)>
        <DataField("number_of_holes")>
        Protected m_NumberOfHoles As Integer

        ''' <summary>
        ''' Integer count of carts; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="NumberOfCarts", EmitDefaultValue:=False)>
        <DataField("number_of_carts")>
        Protected m_NumberOfCarts As Integer

        ''' <summary>
        ''' Independent of IsEarthquakeApplies. Both columns can be True at once.
        ''' </summary>
        <DataMember(Name:="ExcludeEarthquake", EmitDefaultValue:=False)>
        <DataField("exclude_earthquake")>
        Protected m_ExcludeEarthquake As Boolean

        ''' <summary>
        ''' Boolean flag; the number in the name is part of the identifier only.
        ''' </summary>
        <DataMember(Name:="WaiveElectricalPowerSupply500FootLimit", EmitDefaultValue:=False)>
        <DataField("waive_electrical_power_supply_500_foot_limit")>
        Protected m_WaiveElectricalPowerSupply500FootLimit As Boolean

        ''' <summary>
        ''' Boolean exclusion flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="HasProductionEquipmentExclusion", EmitDefaultValue:=False)>
        <DataField("has_production_equipment_exclusion")>
        Protected m_HasProductionEquipmentExclusion As Boolean

        ''' <summary>
        ''' Boolean stored as given.
        ''' </summary>
        <DataMember(Name:="HasCalendarDatetimeFailureExclusion", EmitDefaultValue:=False)>
        <DataField("has_calendar_datetime_failure_exclusion")>
        Protected m_HasCalendarDatetimeFailureExclusion As Boolean

        ''' <summary>
        ''' Days and hours are kept in separate Integers, and nothing in this class combines them.
        ''' One day and six hours is stored as 1 and 6, not as 30 hours.
        ''' </summary>
        <DataMember(Name:="EndOfCoverageFollowingLossDays", EmitDefaultValue:=False)>
        <DataField("end_of_coverage_following_loss_days")>
        Protected m_EndOfCoverageFollowingLossDays As Integer

        ''' <summary>
        ''' Hours are not limited to 0 through 23 by this class.
        ''' </summary>
        <DataMember(Name:="EndOfCoverageFollowingLossHours", EmitDefaultValue:=False)>
        <DataField("end_of_coverage_following_loss_hours")>
        Protected m_EndOfCoverageFollowingLossHours As Integer

        ''' <summary>
        ''' Integer hours, kept apart from WaitingPeriodTypeId.
        ''' </summary>
        <DataMember(Name:="WaitingPeriodHours", EmitDefaultValue:=False)>
        <DataField("waiting_period_hours")>
        Protected m_WaitingPeriodHours As Integer

        ''' <summary>
        ''' Integer day count, separate from CivilAuthorityIncreasedCoveragePeriodTypeId.
        ''' </summary>
        <DataMember(Name:="InterruptionByCivilAuthorityDays", EmitDefaultValue:=False)>
        <DataField("interruption_by_civil_authority_days")>
        Protected m_InterruptionByCivilAuthorityDays As Integer

        ''' <summary>
        ''' Integer day count in its own column, independent of DaysOfLossExtension.
        ''' </summary>
        <DataMember(Name:="PeriodOfLossExtensionDays", EmitDefaultValue:=False)>
        <DataField("period_of_loss_extension_days")>
        Protected m_PeriodOfLossExtensionDays As Integer

        ''' <summary>
        ''' Boolean exclusion flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="ExcludeOverheadTransmissionLines", EmitDefaultValue:=False)>
        <DataField("exclude_overhead_transmission_lines")>
        Protected m_ExcludeOverheadTransmissionLines As Boolean

        ''' <summary>
        ''' Text column; Nothing is omitted.
        ''' </summary>
        <DataMember(Name:="CurrentHardware", EmitDefaultValue:=False)>
        <DataField("current_hardware")>
        Protected m_CurrentHardware As String

        ''' <summary>
        ''' Text stored as given, independent of CurrentHardware.
        ''' </summary>
        <DataMember(Name:="UpgradeHardware", EmitDefaultValue:=False)>
        <DataField("upgrade_hardware")>
        Protected m_UpgradeHardware As String

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsEmployeeTools", EmitDefaultValue:=False)>
        <DataField("is_employee_tools")>
        Protected m_IsEmployeeTools As Boolean

        ''' <summary>
        ''' Separate from IsLeasedRented. Each flag has its own column.
        ''' </summary>
        <DataMember(Name:="IsToolsLeasedOrRented", EmitDefaultValue:=False)>
        <DataField("is_tools_leased_or_rented")>
        Protected m_IsToolsLeasedOrRented As Boolean

        ''' <summary>
        ''' Boolean; a missing element reads as False.
        ''' </summary>
        <DataMember(Name:="IsIndoor", EmitDefaultValue:=False)>
        <DataField("is_indoor")>
        Protected m_IsIndoor As Boolean

        ''' <summary>
        ''' Boolean stored as given.
        ''' </summary>
        <DataMember(Name:="IsCoveredUnderFlood", EmitDefaultValue:=False)>
        <DataField("is_covered_under_flood")>
        Protected m_IsCoveredUnderFlood As Boolean

        ''' <summary>
        ''' Decimal charges; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="EarnedWarehouseCharges", EmitDefaultValue:=False)>
        <DataField("earned_warehouse_charges")>
        Protected m_EarnedWarehouseCharges As Decimal

        ''' <summary>
        ''' This is a separate member and column from HasInventoryShortageEndorsement. Nothing in
        ''' this class keeps the two flags in step, so each one is set, stored and serialized on its
        ''' own.
        ''' </summary>
        <DataMember(Name:="IsInventoryShortageEndorsement", EmitDefaultValue:=False)>
        <DataField("is_inventory_shortage_endorsement")>
        Protected m_IsInventoryShortageEndorsement As Boolean

        ''' <summary>
        ''' Independent of HasFloodEarthMovementExclusion. Both are stored as given, and nothing
        ''' here makes them agree.
        ''' </summary>
        <DataMember(Name:="IsFloodEarthMovementExclusion", EmitDefaultValue:=False)>
        <DataField("is_flood_earth_movement_exclusion")>
        Protected m_IsFloodEarthMovementExclusion As Boolean

        ''' <summary>
        ''' Independent of HasLeakageOfRefrigerantExclusion. Both are stored as given, and nothing
        ''' here makes them agree.
        ''' </summary>
        <DataMember(Name:="IsLeakageOfRefrigerantExclusion", EmitDefaultValue:=False)>
        <DataField("is_leakage_of_refrigerant_exclusion")>
        Protected m_IsLeakageOfRefrigerantExclusion As Boolean

        ''' <summary>
        ''' Boolean exclusion flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="HasWeightOfLoadExclusion", EmitDefaultValue:=False)>
        <DataField("has_weight_of_load_exclusion")>
        Protected m_HasWeightOfLoadExclusion As Boolean

        ''' <summary>
        ''' The ShippedFrom and ShippedTo strings above are separate columns from these dates.
        ''' </summary>
        <DataMember(Name:="ShippedFromDate", EmitDefaultValue:=False)>
        <DataField("shipped_from_date")>
        Protected m_ShippedFromDate As InsDateTime

        ''' <summary>
        ''' End of the shipping period as an InsDateTime.
        ''' </summary>
        <DataMember(Name:="ShippedToDate", EmitDefaultValue:=False)>
        <DataField("shipped_to_date")>
        Protected m_ShippedToDate As InsDateTime

        ''' <summary>
        ''' Integer classification id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="PropertyClassificationTypeId", EmitDefaultValue:=False)>
        <DataField("propertyclassificationtype_id")>
        Protected m_PropertyClassificationTypeId As Integer

        ''' <summary>
        ''' Boolean flag; False is not serialized.
        ''' </summary>
        <DataMember(Name:="HasWaiverOfSubrogation", EmitDefaultValue:=False)>
        <DataField("has_waiver_of_subrogation")>
        Protected m_HasWaiverOfSubrogation As Boolean

        ''' <summary>
        ''' Each of the four area flags from here has a matching CoveredHoles string below. This
        ''' class does not require the string when its flag is True.
        ''' </summary>
        <DataMember(Name:="IsFairways", EmitDefaultValue:=False)>
        <DataField("is_fairways")>
        Protected m_IsFairways As Boolean

        ''' <summary>
        ''' Boolean area flag with its own column.
        ''' </summary>
        <DataMember(Name:="IsGreens", EmitDefaultValue:=False)>
        <DataField("is_greens")>
        Protected m_IsGreens As Boolean

        ''' <summary>
        ''' Boolean area flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsTees", EmitDefaultValue:=False)>
        <DataField("is_tees")>
        Protected m_IsTees As Boolean

        ''' <summary>
        ''' Last of the four area flags.
        ''' </summary>
        <DataMember(Name:="IsTrees", EmitDefaultValue:=False)>
        <DataField("is_trees")>
        Protected m_IsTrees As Boolean

        ''' <summary>
        ''' Text rather than a list of numbers, so hole identifiers are kept exactly as written.
        ''' </summary>
        <DataMember(Name:="CoveredHolesFairways", EmitDefaultValue:=False)>
        <DataField("covered_holes_fairways")>
        Protected m_CoveredHolesFairways As String

        ''' <summary>
        ''' Text stored as given, paired by name with IsGreens.
        ''' </summary>
        <DataMember(Name:="CoveredHolesGreens", EmitDefaultValue:=False)>
        <DataField("covered_holes_greens")>
        Protected m_CoveredHolesGreens As String

        ''' <summary>
        ''' Text stored as given, paired by name with IsTees.
        ''' </summary>
        <DataMember(Name:="CoveredHolesTees", EmitDefaultValue:=False)>
        <DataField("covered_holes_tees")>
        Protected m_CoveredHolesTees As String

        ''' <summary>
        ''' Text stored as given, paired by name with IsTrees.
        ''' </summary>
        <DataMember(Name:="CoveredHolesTrees", EmitDefaultValue:=False)>
        <DataField("covered_holes_trees")>
        Protected m_CoveredHolesTrees As String

        ''' <summary>
        ''' An Integer, so leading zeros in a tenant number do not survive.
        ''' </summary>
        <DataMember(Name:="TenantNumber", EmitDefaultValue:=False)>
        <DataField("tenant_number")>
        Protected m_TenantNumber As Integer

        ''' <summary>
        ''' Integer id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="DoesYardRateApplyTypeId", EmitDefaultValue:=False)>
        <DataField("doesyardrateapplytype_id")>
        Protected m_DoesYardRateApplyTypeId As Integer

        ''' <summary>
        ''' Integer loading charge id; 0 is dropped from the payload.
        ''' </summary>
        <DataMember(Name:="LoadingChargeTypeId", EmitDefaultValue:=False)>
        <DataField("loadingchargetype_id")>
        Protected m_LoadingChargeTypeId As Integer

        ''' <summary>
        ''' Integer id, independent of the ExtendNonOwnershipLiability flag.
        ''' </summary>
        <DataMember(Name:="ExtendNonOwnershipRatingTypeId", EmitDefaultValue:=False)>
        <DataField("extendnonownershipratingtype_id")>
        Protected m_ExtendNonOwnershipRatingTypeId As Integer

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsLegalLiability", EmitDefaultValue:=False)>
        <DataField("is_legal_liability")>
        Protected m_IsLegalLiability As Boolean

        ''' <summary>
        ''' Boolean stored as given.
        ''' </summary>
        <DataMember(Name:="HasJobSpecificCertificateOfInsurance", EmitDefaultValue:=False)>
        <DataField("has_job_specific_certificate_of_insurance")>
        Protected m_HasJobSpecificCertificateOfInsurance As Boolean

        ''' <summary>
        ''' Free text column; Nothing is omitted.
        ''' </summary>
        <DataMember(Name:="SpecialProvisions", EmitDefaultValue:=False)>
        <DataField("special_provisions")>
        Protected m_SpecialProvisions As String

        ''' <summary>
        ''' Decimal wage rate; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="WageRate", EmitDefaultValue:=False)>
        <DataField("wage_rate")>
        Protected m_WageRate As Decimal

        ''' <summary>
        ''' Integer classification id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="EarthquakeBuildingClassificationTypeId", EmitDefaultValue:=False)>
        <DataField("earthquakebuildingclassificationtype_id")>
        Protected m_EarthquakeBuildingClassificationTypeId As Integer

        ''' <summary>
        ''' An Integer id kept apart from the DescriptionOfOperations text.
        ''' </summary>
        <DataMember(Name:="DescriptionOfOperationsTypeId", EmitDefaultValue:=False)>
        <DataField("descriptionofoperationstype_id")>
        Protected m_DescriptionOfOperationsTypeId As Integer

        ''' <summary>
        ''' Integer class code id; not serialized when 0.
        ''' </summary>
        <DataMember(Name:="LiquorLiabilityClassCodeTypeId", EmitDefaultValue:=False)>
        <DataField("liquorliabilityclasscodetype_id")>
        Protected m_LiquorLiabilityClassCodeTypeId As Integer

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsIncludeTheft", EmitDefaultValue:=False)>
        <DataField("is_include_theft")>
        Protected m_IsIncludeTheft As Boolean

        ''' <summary>
        ''' The count and IsOverrideNumberOfInspections below are stored independently, and neither
        ''' changes the other.
        ''' </summary>
        <DataMember(Name:="NumberOfInspections", EmitDefaultValue:=False)>
        <DataField("number_of_inspections")>
        Protected m_NumberOfInspections As Integer

        ''' <summary>
        ''' Stored as given; this flag does not guard or reset NumberOfInspections.
        ''' </summary>
        <DataMember(Name:="IsOverrideNumberOfInspections", EmitDefaultValue:=False)>
        <DataField("is_override_number_of_inspections")>
        Protected m_IsOverrideNumberOfInspections As Boolean

        ''' <summary>
        ''' Integer, not Decimal; fractions are lost on conversion and the value cannot exceed
        ''' 2,147,483,647.
        ''' </summary>
        <DataMember(Name:="Receipts", EmitDefaultValue:=False)>
        <DataField("receipts")>
        Protected m_Receipts As Integer

        ''' <summary>
        ''' Text column; Nothing is omitted.
        ''' </summary>
        <DataMember(Name:="TypeOfCustomFarming", EmitDefaultValue:=False)>
        <DataField("type_of_custom_farming")>
        Protected m_TypeOfCustomFarming As String

        ''' <summary>
        ''' Integer rather than Decimal like the amounts elsewhere, so it has no fractional part and
        ''' a ceiling of 2,147,483,647. Assigning a Decimal through CInt rounds half to even: 1500.5
        ''' becomes 1500 and 1501.5 becomes 1502.
        ''' </summary>
        <DataMember(Name:="Payroll", EmitDefaultValue:=False)>
        <DataField("payroll")>
        Protected m_Payroll As Integer

        ''' <summary>
        ''' Text column stored as given.
        ''' </summary>
        <DataMember(Name:="Business", EmitDefaultValue:=False)>
        <DataField("business")>
        Protected m_Business As String

        ''' <summary>
        ''' Integer, so the same whole-number limit and half-to-even rounding on CInt apply as for
        ''' Payroll.
        ''' </summary>
        <DataMember(Name:="AmountOfLoan", EmitDefaultValue:=False)>
        <DataField("amount_of_loan")>
        Protected m_AmountOfLoan As Integer

        ''' <summary>
        ''' Declared as Short, unlike the Integer type ids elsewhere in this class. An Integer id
        ''' has to be narrowed to fit, and values outside -32,768 to 32,767 throw OverflowException
        ''' on CShort.
        ''' </summary>
        <DataMember(Name:="ExtendedPeriodOfIndemnityOptionTypeId", EmitDefaultValue:=False)>
        <DataField("extendedperiodofindemnityoptiontype_id")>
        Protected m_ExtendedPeriodOfIndemnityOptionTypeId As Short

        ''' <summary>
        ''' Byte holds only 0 to 255, with no negatives. CByte(256) and CByte(-1) both throw
        ''' OverflowException, and a count of 0 is omitted from the payload.
        ''' </summary>
        <DataMember(Name:="NumberOfFamilies", EmitDefaultValue:=False)>
        <DataField("number_of_families")>
        Protected m_NumberOfFamilies As Byte

        ''' <summary>
        ''' Integer zone id, separate from the EarthquakeZone text further down.
        ''' </summary>
        <DataMember(Name:="ZoneTypeId", EmitDefaultValue:=False)>
        <DataField("zonetype_id")>
        Protected m_ZoneTypeId As Integer

        ''' <summary>
        ''' Byte, so the count is limited to 0 to 255; converting 300 with CByte throws
        ''' OverflowException.
        ''' </summary>
        <DataMember(Name:="NumberOfDwellings", EmitDefaultValue:=False)>
        <DataField("number_of_dwellings")>
        Protected m_NumberOfDwellings As Byte

        ''' <summary>
        ''' Free text; an empty string is still written.
        ''' </summary>
        <DataMember(Name:="DescriptionInformation", EmitDefaultValue:=False)>
        <DataField("description_information")>
        Protected m_DescriptionInformation As String

        ''' <summary>
        ''' Short, like ExtendedPeriodOfIndemnityOptionTypeId, so it shares the -32,768 to 32,767
        ''' range rather than the Integer range of most ids.
        ''' </summary>
        <DataMember(Name:="RentedToOthersTypeId", EmitDefaultValue:=False)>
        <DataField("rentedtootherstype_id")>
        Protected m_RentedToOthersTypeId As Short

        ''' <summary>
        ''' Short as well; the same narrowing rule applies when copying from an Integer.
        ''' </summary>
        <DataMember(Name:="ClassTypeId", EmitDefaultValue:=False)>
        <DataField("classtype_id")>
        Protected m_ClassTypeId As Short

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="AppliesToPersonalActivities", EmitDefaultValue:=False)>
        <DataField("applies_to_personal_activities")>
        Protected m_AppliesToPersonalActivities As Boolean

        ''' <summary>
        ''' Integer tort type id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="TortTypeId", EmitDefaultValue:=False)>
        <DataField("torttype_id")>
        Protected m_TortTypeId As Integer

        ''' <summary>
        ''' The field name ends in Secondarys, while the serialized name and the column end in
        ''' Secondary. Only the attribute strings reach the payload and the table.
        ''' </summary>
        <DataMember(Name:="HasMedicalExpBenefitsAsSecondary", EmitDefaultValue:=False)>
        <DataField("has_medical_exp_benefits_as_secondary")>
        Protected m_HasMedicalExpBenefitsAsSecondarys As Boolean

        ''' <summary>
        ''' Boolean; a missing element reads as False.
        ''' </summary>
        <DataMember(Name:="HasExtendedMedicalExpense", EmitDefaultValue:=False)>
        <DataField("has_extended_medical_expense")>
        Protected m_HasExtendedMedicalExpense As Boolean

        ''' <summary>
        ''' Integer id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="PIPTypeId", EmitDefaultValue:=False)>
        <DataField("piptype_id")>
        Protected m_PIPTypeId As Integer

        ''' <summary>
        ''' Integer id independent of OperatingRadius and WithinMiles.
        ''' </summary>
        <DataMember(Name:="RadiusTypeId", EmitDefaultValue:=False)>
        <DataField("radiustype_id")>
        Protected m_RadiusTypeId As Integer

        ''' <summary>
        ''' Integer, so a Decimal amount must be converted first, and the same ceiling and rounding
        ''' apply as for Receipts.
        ''' </summary>
        <DataMember(Name:="PriorGrossReceipts", EmitDefaultValue:=False)>
        <DataField("prior_gross_receipts")>
        Protected m_PriorGrossReceipts As Integer

        ''' <summary>
        ''' Integer mileage; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="PriorMileage", EmitDefaultValue:=False)>
        <DataField("prior_mileage")>
        Protected m_PriorMileage As Integer

        ''' <summary>
        ''' Integer estimate, not checked against PriorMileage or MileageRangeTypeId.
        ''' </summary>
        <DataMember(Name:="EstimatedMileage", EmitDefaultValue:=False)>
        <DataField("estimated_mileage")>
        Protected m_EstimatedMileage As Integer

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsInsuredWithOtherAuto", EmitDefaultValue:=False)>
        <DataField("is_insured_with_other_auto")>
        Protected m_IsInsuredWithOtherAuto As Boolean

        ''' <summary>
        ''' Boolean stored as given.
        ''' </summary>
        <DataMember(Name:="IsVolunteersAsInsured", EmitDefaultValue:=False)>
        <DataField("is_volunteers_as_insured")>
        Protected m_IsVolunteersAsInsured As Boolean

        ''' <summary>
        ''' Decimal premium; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="SpecifiedAutoPremium", EmitDefaultValue:=False)>
        <DataField("specified_auto_premium")>
        Protected m_SpecifiedAutoPremium As Decimal

        ''' <summary>
        ''' IsStacked and IsStackedRejected are separate flags. Nothing here stops both from being
        ''' True.
        ''' </summary>
        <DataMember(Name:="IsStacked", EmitDefaultValue:=False)>
        <DataField("is_stacked")>
        Protected m_IsStacked As Boolean

        ''' <summary>
        ''' Boolean stored as given, independent of IsStacked.
        ''' </summary>
        <DataMember(Name:="IsStackedRejected", EmitDefaultValue:=False)>
        <DataField("is_stacked_rejected")>
        Protected m_IsStackedRejected As Boolean

        ''' <summary>
        ''' Column is_covered_by_workerscomp, with no underscore inside workerscomp.
        ''' </summary>
        <DataMember(Name:="IsCoveredByWorkersComp", EmitDefaultValue:=False)>
        <DataField("is_covered_by_workerscomp")>
        Protected m_IsCoveredByWorkersComp As Boolean

        ''' <summary>
        ''' No EmitDefaultValue is given, so the serializer's default of True applies and this
        ''' member is written even when it holds its type's default. The same holds for the members
        ''' through MinimumPremiumAdjustment and for SprinklerLeakageAmount. Adding
        ''' EmitDefaultValue:=False to any of them would make its element disappear whenever the
        ''' value is zero or Nothing.
        ''' </summary>
        <DataMember(Name:="UnderwrittenDate")>
        <DataField("underwritten_date")>
        Protected m_UnderwrittenDate As InsDateTime

        ''' <summary>
        ''' The serialized name PercentOfWorkers differs from the column
        ''' percent_of_workers_at_one_location. The two attributes are independent, so renaming
        ''' either one affects only its own mapping.
        ''' </summary>
        <DataMember(Name:="PercentOfWorkers")>
        <DataField("percent_of_workers_at_one_location")>
        Protected m_PercentOfWorkers As Decimal

        ''' <summary>
        ''' Short holds -32,768 to 32,767. Narrowing a larger Integer into this field with CShort
        ''' throws OverflowException above that range, for example 40,000. The next three counts
        ''' share the same range and are written even when 0.
        ''' </summary>
        <DataMember(Name:="NumberOfTemporaryWorkers")>
        <DataField("num_of_temporary_workers")>
        Protected m_NumberOfTemporaryWorkers As Short

        ''' <summary>
        ''' Contractors and independent contractors are separate counts. No field here relates the
        ''' two.
        ''' </summary>
        <DataMember(Name:="NumberOfContractors")>
        <DataField("num_of_contractors")>
        Protected m_NumberOfContractors As Short

        ''' <summary>
        ''' Short count in its own column, independent of NumberOfContractors.
        ''' </summary>
        <DataMember(Name:="NumberOfIndependentContractors")>
        <DataField("num_of_independent_contractors")>
        Protected m_NumberOfIndependentContractors As Short

        ''' <summary>
        ''' Short count of excluded employees. It is not subtracted from NumberOfEmployees anywhere
        ''' in this class.
        ''' </summary>
        <DataMember(Name:="NumberOfExcludedEmployees")>
        <DataField("num_of_excluded_employees")>
        Protected m_NumberOfExcludedEmployees As Short

        ''' <summary>
        ''' Written even when 0, because EmitDefaultValue is left at its default of True.
        ''' </summary>
        <DataMember(Name:="CedingCommission")>
        <DataField("ceding_commission")>
        Protected m_CedingCommission As Decimal

        ''' <summary>
        ''' Decimal written even at 0, unlike MinimumPremiumFullterm, which is omitted at 0.
        ''' </summary>
        <DataMember(Name:="MinimumPremiumAdjustment")>
        <DataField("minimum_premium_adjustment")>
        Protected m_MinimumPremiumAdjustment As Decimal

        ''' <summary>
        ''' Integer breed type id; 0 is omitted.
        ''' </summary>
        <DataMember(Name:="BreedTypeId", EmitDefaultValue:=False)>
        <DataField("breedtype_id")>
        Protected m_BreedTypeId As Integer

        ''' <summary>
        ''' Independent of IsPersonPartner. Both flags can be True or False together.
        ''' </summary>
        <DataMember(Name:="IsOrganization", EmitDefaultValue:=False)>
        <DataField("is_organization")>
        Protected m_IsOrganization As Boolean

        ''' <summary>
        ''' The serialized name is IsPersonPartner, but the column is is_person_or_partner. Each
        ''' side is bound only by its own attribute string.
        ''' </summary>
        <DataMember(Name:="IsPersonPartner", EmitDefaultValue:=False)>
        <DataField("is_person_or_partner")>
        Protected m_IsPersonPartner As Boolean

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsPermittedIncidentalOccupancy", EmitDefaultValue:=False)>
        <DataField("is_permitted_incidental_occupancy")>
        Protected m_IsPermittedIncidentalOccupancy As Boolean

        ''' <summary>
        ''' This is a separate Integer column from the Byte NumberOfFamilies. Nothing in this class
        ''' relates the two, so setting one leaves the other unchanged.
        ''' </summary>
        <DataMember(Name:="NumberOfFamiliesId", EmitDefaultValue:=False)>
        <DataField("numberoffamilies_id")>
        Protected m_NumberOfFamiliesId As Integer

        ''' <summary>
        ''' Text, so a zone is kept as written, separate from the Integer ZoneTypeId.
        ''' </summary>
        <DataMember(Name:="EarthquakeZone", EmitDefaultValue:=False)>
        <DataField("earthquake_zone")>
        Protected m_EarthquakeZone As String

        ''' <summary>
        ''' Boolean flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsForeignObjects", EmitDefaultValue:=False)>
        <DataField("is_foreign_objects")>
        Protected m_IsForeignObjects As Boolean

        ''' <summary>
        ''' First of four limited-perils flags. Each has its own column, and any combination can be
        ''' stored.
        ''' </summary>
        <DataMember(Name:="IsLimitedPerilsFireLightning", EmitDefaultValue:=False)>
        <DataField("is_limited_perils_fire_lightning")>
        Protected m_IsLimitedPerilsFireLightning As Boolean

        ''' <summary>
        ''' Independent limited-perils flag.
        ''' </summary>
        <DataMember(Name:="IsLimitedPerilsWindHail", EmitDefaultValue:=False)>
        <DataField("is_limited_perils_wind_hail")>
        Protected m_IsLimitedPerilsWindHail As Boolean

        ''' <summary>
        ''' Independent limited-perils flag; False is omitted.
        ''' </summary>
        <DataMember(Name:="IsLimitedPerilsExtendedCoverage", EmitDefaultValue:=False)>
        <DataField("is_limited_perils_extended_coverage")>
        Protected m_IsLimitedPerilsExtendedCoverage As Boolean

        ''' <summary>
        ''' Last of the four limited-perils flags.
        ''' </summary>
        <DataMember(Name:="IsLimitedPerilsVandalism", EmitDefaultValue:=False)>
        <DataField("is_limited_perils_vandalism")>
        Protected m_IsLimitedPerilsVandalism As Boolean

        ''' <summary>
        ''' Boolean flag stored as given.
        ''' </summary>
        <DataMember(Name:="IsUrethaneStyreneInsulation", EmitDefaultValue:=False)>
        <DataField("is_urethane_styrene_insulation")>
        Protected m_IsUrethaneStyreneInsulation As Boolean

        ''' <summary>
        ''' Unlike the flags around it, this member has no EmitDefaultValue setting, so an amount of
        ''' 0 is still serialized and a reader sees an explicit 0.
        ''' </summary>
        <DataMember(Name:="SprinklerLeakageAmount")>
        <DataField("sprinkler_leakage_amount")>
        Protected m_SprinklerLeakageAmount As Decimal

        ''' <summary>
        ''' Boolean flag; a missing element reads as False.
        ''' </summary>
        <DataMember(Name:="IsWeightOfIceSleetSnow", EmitDefaultValue:=False)>
        <DataField("is_weight_of_ice_sleet_snow")>
        Protected m_IsWeightOfIceSleetSnow As Boolean

        ''' <summary>
        ''' Like most members, a RelationshipTypeId of 0 is omitted from the payload and reads back
        ''' as 0.
        ''' </summary>
        <DataMember(Name:="RelationshipTypeId", EmitDefaultValue:=False)>
        <DataField("relationshiptype_id")>
        Protected m_RelationshipTypeId As Integer

        ''' <summary>
        ''' Only Nothing is omitted; any other value is written as given.
        ''' </summary>
        <DataMember(Name:="MasterCoverageReference", EmitDefaultValue:=False)>
        <DataField("master_coverage_reference")>
        Protected m_MasterCoverageReference As String
    End Class

End Namespace
