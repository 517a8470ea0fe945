Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.ProgramTypes.V2000

Namespace Objects
  Partial Public Class CoverageDetail
    Inherits InsPolicyDetailTableObject

#Region "Properties"

    ''' <summary>
    ''' Key that ties this detail to its coverage. The getter never returns Nothing, so callers can
    ''' read members of the result without a null check.
    ''' </summary>
    Public Property CoverageNum() As IdValue
      Get
        ' Lazy creation. When the field is Nothing, the getter builds a new IdValue and stores it
        ' straight into the field. That assignment does not go through SetFieldValue, so it is not
        ' reported as a change. Setting the property to Nothing therefore does not stick for
        ' readers: the next read returns a fresh IdValue instead.
        If m_CoverageNum Is Nothing Then m_CoverageNum = New IdValue()
        ' Once created, the same instance comes back on every read. Members changed on the
        ' returned IdValue alter the stored key directly, without passing through the setter.
        Return m_CoverageNum
      End Get
      Set(ByVal val As IdValue)
        ' The value is passed to SetFieldValue as given, Nothing included. Only the getter
        ' replaces Nothing.
        SetFieldValue(m_CoverageNum, val, "CoverageNum", True)
      End Set
    End Property

    ''' <summary>
    ''' Key of this detail row. It follows the same rule as CoverageNum: reads never return Nothing.
    ''' </summary>
    Public Property CoverageDetailNum() As IdValue
      Get
        ' Same lazy creation as CoverageNum. The new IdValue is stored without SetFieldValue, so
        ' creating it does not count as a change.
        If m_CoverageDetailNum Is Nothing Then m_CoverageDetailNum = New IdValue()
        ' As with CoverageNum, edits made through the returned object change the stored key in
        ' place and bypass SetFieldValue.
        Return m_CoverageDetailNum
      End Get
      Set(ByVal val As IdValue)
        ' Nothing can be stored here. A later read swaps it for a freshly constructed IdValue, so
        ' a caller that clears this key and then reads it back never sees Nothing.
        SetFieldValue(m_CoverageDetailNum, val, "CoverageDetailNum", True)
      End Set
    End Property

    ''' <summary>
    ''' Stored as given. No property in this class reads this flag or changes any rate or premium
    ''' because of it.
    ''' </summary>
    Public Property ManuallyRated() As Boolean
      Get
        Return m_ManuallyRated
      End Get
      Set(ByVal val As Boolean)
        ' Every setter in this file passes its field, the new value, its own property name as a
        ' literal, and True. A property added here should keep that shape and spell the literal
        ' exactly like the property.
        SetFieldValue(m_ManuallyRated, val, "ManuallyRated", True)
      End Set
    End Property

    ''' <summary>
    ''' No range, sign or rounding rule is applied. A zero or negative rate is stored as given.
    ''' </summary>
    Public Property Rate() As Decimal
      Get
        Return m_Rate
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_Rate, val, "Rate", True)
      End Set
    End Property

    ''' <summary>
    ''' The TypeId properties in this file are plain Integers, not enums. Any number, 0 and
    ''' negatives included, is stored without being checked against a list of types.
    ''' </summary>
    Public Property DeductibleCategoryTypeId() As Integer
      Get
        Return m_DeductibleCategoryTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_DeductibleCategoryTypeId, val, "DeductibleCategoryTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' This property and OtherThanCollisionSubTypeId are separate fields. Setting this one leaves
    ''' the sub type as it was, even when the two no longer agree.
    ''' </summary>
    Public Property OtherThanCollisionTypeId() As Integer
      Get
        Return m_OtherThanCollisionTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_OtherThanCollisionTypeId, val, "OtherThanCollisionTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' The setter touches only this field. CollisionTypeId and OtherThanCollisionTypeId can both
    ''' hold non-zero values at the same time.
    ''' </summary>
    Public Property CollisionTypeId() As Integer
      Get
        Return m_CollisionTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_CollisionTypeId, val, "CollisionTypeId", True)
      End Set
    End Property

    Public Property SpecifiedPerilsTypeId() As Integer
      Get
        Return m_SpecifiedPerilsTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_SpecifiedPerilsTypeId, val, "SpecifiedPerilsTypeId", True)
      End Set
    End Property

    Public Property MedicalPaymentsTypeId() As Integer
      Get
        Return m_MedicalPaymentsTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_MedicalPaymentsTypeId, val, "MedicalPaymentsTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' Flags like this one are independent Booleans. No setter in this class turns another flag on
    ''' or off.
    ''' </summary>
    Public Property VolunteerWorkersExclusionBuyback() As Boolean
      Get
        Return m_VolunteerWorkersExclusionBuyback
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_VolunteerWorkersExclusionBuyback, val, "VolunteerWorkersExclusionBuyback", True)
      End Set
    End Property

    ''' <summary>
    ''' This property and NumberOfDays are stored separately, and no total is worked out from them
    ''' here. For example, 50 per day for 30 days is never turned into 1500 by this class.
    ''' </summary>
    Public Property DailyReimbursement() As Decimal
      Get
        Return m_DailyReimbursement
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_DailyReimbursement, val, "DailyReimbursement", True)
      End Set
    End Property

    ''' <summary>
    ''' Counts are plain Integers. No setter clamps them, so a negative number of days is kept as
    ''' given.
    ''' </summary>
    Public Property NumberOfDays() As Integer
      Get
        Return m_NumberOfDays
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_NumberOfDays, val, "NumberOfDays", True)
      End Set
    End Property

    Public Property ExcludingFallingThroughTheIce() As Boolean
      Get
        Return m_ExcludingFallingThroughTheIce
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_ExcludingFallingThroughTheIce, val, "ExcludingFallingThroughTheIce", True)
      End Set
    End Property

    Public Property LiabilityCoverageLimited() As Boolean
      Get
        Return m_LiabilityCoverageLimited
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_LiabilityCoverageLimited, val, "LiabilityCoverageLimited", True)
      End Set
    End Property

    Public Property BlanketCollisionNewPolicyCredit() As Boolean
      Get
        Return m_BlanketCollisionNewPolicyCredit
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_BlanketCollisionNewPolicyCredit, val, "BlanketCollisionNewPolicyCredit", True)
      End Set
    End Property

    ''' <summary>
    ''' The Decimal is passed on unchanged, with no rounding to cents.
    ''' </summary>
    Public Property Inventory() As Decimal
      Get
        Return m_Inventory
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_Inventory, val, "Inventory", True)
      End Set
    End Property

    ''' <summary>
    ''' Like the other counts here, this is not checked against any related total.
    ''' </summary>
    Public Property NumberOfDriverTrips() As Integer
      Get
        Return m_NumberOfDriverTrips
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_NumberOfDriverTrips, val, "NumberOfDriverTrips", True)
      End Set
    End Property

    Public Property NumberOfRepossessedAutos() As Integer
      Get
        Return m_NumberOfRepossessedAutos
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_NumberOfRepossessedAutos, val, "NumberOfRepossessedAutos", True)
      End Set
    End Property

    Public Property HoldHarmlessAgreement() As Boolean
      Get
        Return m_HoldHarmlessAgreement
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_HoldHarmlessAgreement, val, "HoldHarmlessAgreement", True)
      End Set
    End Property

    Public Property TowingBusiness() As Boolean
      Get
        Return m_TowingBusiness
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_TowingBusiness, val, "TowingBusiness", True)
      End Set
    End Property

    Public Property NumberOfNamedIndividuals() As Integer
      Get
        Return m_NumberOfNamedIndividuals
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_NumberOfNamedIndividuals, val, "NumberOfNamedIndividuals", True)
      End Set
    End Property

    ''' <summary>
    ''' This count is independent of the DescriptionOfPlates text. A count of 3 with an empty
    ''' description is stored without complaint.
    ''' </summary>
    Public Property NumberOfPlates() As Integer
      Get
        Return m_NumberOfPlates
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_NumberOfPlates, val, "NumberOfPlates", True)
      End Set
    End Property

    ''' <summary>
    ''' PerUnit, PerDay and MaximumAmount are three separate Decimals. Nothing caps PerDay times
    ''' NumberOfDays at MaximumAmount, so the product may exceed it.
    ''' </summary>
    Public Property PerUnit() As Decimal
      Get
        Return m_PerUnit
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_PerUnit, val, "PerUnit", True)
      End Set
    End Property

    Public Property PerDay() As Decimal
      Get
        Return m_PerDay
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_PerDay, val, "PerDay", True)
      End Set
    End Property

    Public Property MaximumAmount() As Decimal
      Get
        Return m_MaximumAmount
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_MaximumAmount, val, "MaximumAmount", True)
      End Set
    End Property

    ''' <summary>
    ''' BasisTypeId, CoverageBasisTypeId and RateBasis are three distinct fields with similar names.
    ''' Setting one leaves the others unchanged, so pick the right one when mapping data.
    ''' </summary>
    Public Property BasisTypeId() As Integer
      Get
        Return m_BasisTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_BasisTypeId, val, "BasisTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' LossCost and CostOfHire are independent Decimals, and neither is derived from Rate here.
    ''' </summary>
    Public Property LossCost() As Decimal
      Get
        Return m_LossCost
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_LossCost, val, "LossCost", True)
      End Set
    End Property

    Public Property CostOfHire() As Decimal
      Get
        Return m_CostOfHire
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_CostOfHire, val, "CostOfHire", True)
      End Set
    End Property

    Public Property NamedInsuredsBusinessTypeId() As Integer
      Get
        Return m_NamedInsuredsBusinessTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_NamedInsuredsBusinessTypeId, val, "NamedInsuredsBusinessTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' NumberOfEmployees, NumberOfPartners, NumberOfVolunteers and NumberOfParttimeEmployees are
    ''' separate counts. No code here adds one into another, so part-timers are not counted in
    ''' NumberOfEmployees by this class.
    ''' </summary>
    Public Property NumberOfEmployees() As Integer
      Get
        Return m_NumberOfEmployees
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_NumberOfEmployees, val, "NumberOfEmployees", True)
      End Set
    End Property

    Public Property NumberOfPartners() As Integer
      Get
        Return m_NumberOfPartners
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_NumberOfPartners, val, "NumberOfPartners", True)
      End Set
    End Property

    Public Property NumberOfVolunteers() As Integer
      Get
        Return m_NumberOfVolunteers
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_NumberOfVolunteers, val, "NumberOfVolunteers", True)
      End Set
    End Property

    ''' <summary>
    ''' Buildings and the lot properties below are Strings, not counts. Nothing here parses or trims
    ''' them, so spaces and Nothing are stored as given, unlike CountryData.TextOf, which trims.
    ''' </summary>
    Public Property Buildings() As String
      Get
        Return m_Buildings
      End Get
      Set(ByVal val As String)
        SetFieldValue(m_Buildings, val, "Buildings", True)
      End Set
    End Property

    Public Property StandardOpenLots() As String
      Get
        Return m_StandardOpenLots
      End Get
      Set(ByVal val As String)
        SetFieldValue(m_StandardOpenLots, val, "StandardOpenLots", True)
      End Set
    End Property

    Public Property NonStandardOpenLots() As String
      Get
        Return m_NonStandardOpenLots
      End Get
      Set(ByVal val As String)
        SetFieldValue(m_NonStandardOpenLots, val, "NonStandardOpenLots", True)
      End Set
    End Property

    Public Property MiscellaneousBuildings() As String
      Get
        Return m_MiscellaneousBuildings
      End Get
      Set(ByVal val As String)
        SetFieldValue(m_MiscellaneousBuildings, val, "MiscellaneousBuildings", True)
      End Set
    End Property

    Public Property MiscellaneousOpenLots() As String
      Get
        Return m_MiscellaneousOpenLots
      End Get
      Set(ByVal val As String)
        SetFieldValue(m_MiscellaneousOpenLots, val, "MiscellaneousOpenLots", True)
      End Set
    End Property

    ''' <summary>
    ''' LimitTypeId and CoinsuranceTypeId are plain Integers. Neither is checked against the other
    ''' or against any limit amount.
    ''' </summary>
    Public Property LimitTypeId() As Integer
      Get
        Return m_LimitTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_LimitTypeId, val, "LimitTypeId", True)
      End Set
    End Property

    Public Property CoinsuranceTypeId() As Integer
      Get
        Return m_CoinsuranceTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_CoinsuranceTypeId, val, "CoinsuranceTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' IsBlanketCoverage, IsIncludedInBlanketRating and BlanketCollisionNewPolicyCredit are three
    ''' separate flags. Setting one does not set the others.
    ''' </summary>
    Public Property IsBlanketCoverage() As Boolean
      Get
        Return m_IsBlanketCoverage
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_IsBlanketCoverage, val, "IsBlanketCoverage", True)
      End Set
    End Property

    ''' <summary>
    ''' This total is stored as given. It is not counted from any collection of cars.
    ''' </summary>
    Public Property TotalNumberOfCars() As Integer
      Get
        Return m_TotalNumberOfCars
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_TotalNumberOfCars, val, "TotalNumberOfCars", True)
      End Set
    End Property

    ''' <summary>
    ''' The id is stored unchecked, like the other TypeId properties.
    ''' </summary>
    Public Property PriceNewTypeId() As Integer
      Get
        Return m_PriceNewTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_PriceNewTypeId, val, "PriceNewTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' The property name has a lowercase "t", while the field it wraps is m_MileageRangeTypeId. VB
    ''' identifiers ignore case, so code may write MileageRangeTypeId and still reach this property.
    ''' Names compared as strings, through reflection or serialization, see only
    ''' "MileageRangetypeId".
    ''' </summary>
    Public Property MileageRangetypeId() As Integer
      Get
        Return m_MileageRangeTypeId
      End Get
      Set(ByVal val As Integer)
        ' The name passed here is the property's own spelling with the lowercase "t", not the
        ' field's. Every other setter also passes its property name exactly. Keep the literal
        ' matching the property if either one is renamed.
        SetFieldValue(m_MileageRangeTypeId, val, "MileageRangetypeId", True)
      End Set
    End Property

    Public Property LimitedLiabilityForCustomers() As Boolean
      Get
        Return m_LimitedLiabilityForCustomers
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_LimitedLiabilityForCustomers, val, "LimitedLiabilityForCustomers", True)
      End Set
    End Property

    ''' <summary>
    ''' The digits belong to the identifier, and the literal passed to SetFieldValue repeats them
    ''' exactly. Keep the two the same if the property is renamed.
    ''' </summary>
    Public Property Waive100DeductibleCompletedOperations() As Boolean
      Get
        Return m_Waive100DeductibleCompletedOperations
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_Waive100DeductibleCompletedOperations, val, "Waive100DeductibleCompletedOperations", True)
      End Set
    End Property

    ''' <summary>
    ''' TypeNewAutomobile and TypeUsedAutomobile may both be True, or both False. No setter makes
    ''' them exclusive.
    ''' </summary>
    Public Property TypeNewAutomobile() As Boolean
      Get
        Return m_TypeNewAutomobile
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_TypeNewAutomobile, val, "TypeNewAutomobile", True)
      End Set
    End Property

    Public Property TypeUsedAutomobile() As Boolean
      Get
        Return m_TypeUsedAutomobile
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_TypeUsedAutomobile, val, "TypeUsedAutomobile", True)
      End Set
    End Property

    ''' <summary>
    ''' The four Interest flags that start here are independent. Setting any one leaves the other
    ''' three as they were.
    ''' </summary>
    Public Property InterestInOwnCoveredAutos() As Boolean
      Get
        Return m_InterestInOwnCoveredAutos
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_InterestInOwnCoveredAutos, val, "InterestInOwnCoveredAutos", True)
      End Set
    End Property

    Public Property InterestInFinancedCoveredAutos() As Boolean
      Get
        Return m_InterestInFinancedCoveredAutos
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_InterestInFinancedCoveredAutos, val, "InterestInFinancedCoveredAutos", True)
      End Set
    End Property

    Public Property InterestOfCreditorAsLossPayee() As Boolean
      Get
        Return m_InterestOfCreditorAsLossPayee
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_InterestOfCreditorAsLossPayee, val, "InterestOfCreditorAsLossPayee", True)
      End Set
    End Property

    Public Property InterestInNonOwnedAuto() As Boolean
      Get
        Return m_InterestInNonOwnedAuto
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_InterestInNonOwnedAuto, val, "InterestInNonOwnedAuto", True)
      End Set
    End Property

    ''' <summary>
    ''' RatePer100 and the three banded rates below are independent fields. Nothing here keeps them
    ''' consistent with each other or with Rate.
    ''' </summary>
    Public Property RatePer100() As Decimal
      Get
        Return m_RatePer100
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_RatePer100, val, "RatePer100", True)
      End Set
    End Property

    ''' <summary>
    ''' The three banded rates are stored separately. This class does not order or combine them, and
    ''' no setter checks that they are non-negative.
    ''' </summary>
    Public Property RateFirst50000() As Decimal
      Get
        Return m_RateFirst50000
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_RateFirst50000, val, "RateFirst50000", True)
      End Set
    End Property

    Public Property Rate50000To100000() As Decimal
      Get
        Return m_Rate50000To100000
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_Rate50000To100000, val, "Rate50000To100000", True)
      End Set
    End Property

    Public Property RateOver100000() As Decimal
      Get
        Return m_RateOver100000
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_RateOver100000, val, "RateOver100000", True)
      End Set
    End Property

    ''' <summary>
    ''' A factor of 0 or a negative factor is accepted. Nothing in this class multiplies any rate or
    ''' premium by it.
    ''' </summary>
    Public Property AdjustmentFactor() As Decimal
      Get
        Return m_AdjustmentFactor
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_AdjustmentFactor, val, "AdjustmentFactor", True)
      End Set
    End Property

    Public Property AggregateLiabilityIncrementTypeId() As Integer
      Get
        Return m_AggregateLiabilityIncrementTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_AggregateLiabilityIncrementTypeId, val, "AggregateLiabilityIncrementTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' This flag is separate from ManuallyRated. Each setter writes only its own field.
    ''' </summary>
    Public Property ManualRateDepositPremium() As Boolean
      Get
        Return m_ManualRateDepositPremium
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_ManualRateDepositPremium, val, "ManualRateDepositPremium", True)
      End Set
    End Property

    ''' <summary>
    ''' Stored exactly as given. This class does not calculate it from Rate or any other field, and
    ''' does not check it against ManuallyRated or ManualRateDepositPremium.
    ''' </summary>
    Public Property FullTermDepositPremium() As Decimal
      Get
        Return m_FullTermDepositPremium
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_FullTermDepositPremium, val, "FullTermDepositPremium", True)
      End Set
    End Property

    ''' <summary>
    ''' Reporting and ReportingPeriodTypeId are independent. A period id can stay set after
    ''' Reporting is turned off, because no setter clears the other field.
    ''' </summary>
    Public Property Reporting() As Boolean
      Get
        Return m_Reporting
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_Reporting, val, "Reporting", True)
      End Set
    End Property

    Public Property ReportingPeriodTypeId() As Integer
      Get
        Return m_ReportingPeriodTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_ReportingPeriodTypeId, val, "ReportingPeriodTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' Although the name ends in Id rather than TypeId, this is the same kind of plain Integer,
    ''' stored without any check.
    ''' </summary>
    Public Property PremiumAdjustmentPeriodId() As Integer
      Get
        Return m_PremiumAdjustmentPeriodId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_PremiumAdjustmentPeriodId, val, "PremiumAdjustmentPeriodId", True)
      End Set
    End Property

    Public Property ExtendNonOwnershipLiability() As Boolean
      Get
        Return m_ExtendNonOwnershipLiability
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_ExtendNonOwnershipLiability, val, "ExtendNonOwnershipLiability", True)
      End Set
    End Property

    ''' <summary>
    ''' CoverageTypeId and RiskTypeId are independent Integers. Neither setter checks the other.
    ''' </summary>
    Public Property CoverageTypeId() As Integer
      Get
        Return m_CoverageTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_CoverageTypeId, val, "CoverageTypeId", True)
      End Set
    End Property

    Public Property RiskTypeId() As Integer
      Get
        Return m_RiskTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_RiskTypeId, val, "RiskTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' The free text is passed through without trimming or a length check.
    ''' </summary>
    Public Property DescriptionOfPlates() As String
      Get
        Return m_DescriptionOfPlates
      End Get
      Set(ByVal val As String)
        SetFieldValue(m_DescriptionOfPlates, val, "DescriptionOfPlates", True)
      End Set
    End Property

    Public Property PremiumChargeTypeId() As Integer
      Get
        Return m_PremiumChargeTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_PremiumChargeTypeId, val, "PremiumChargeTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' No setter in this class checks a deductible or limit against another field. For example,
    ''' AggregateLimit may be lower than MaximumAmount and will still be stored.
    ''' </summary>
    Public Property Deductible() As Decimal
      Get
        Return m_Deductible
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_Deductible, val, "Deductible", True)
      End Set
    End Property

    ''' <summary>
    ''' ASLTypeId and SubLineCodeTypeId are stored separately. Nothing here checks that the pair
    ''' belongs together.
    ''' </summary>
    Public Property ASLTypeId() As Integer
      Get
        Return m_ASLTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_ASLTypeId, val, "ASLTypeId", True)
      End Set
    End Property

    Public Property SubLineCodeTypeId() As Integer
      Get
        Return m_SubLineCodeTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_SubLineCodeTypeId, val, "SubLineCodeTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' The free text is stored as given. No length limit is enforced in this class.
    ''' </summary>
    Public Property Comments() As String
      Get
        Return m_Comments
      End Get
      Set(ByVal val As String)
        SetFieldValue(m_Comments, val, "Comments", True)
      End Set
    End Property

    ''' <summary>
    ''' ManualPremium is kept even when ManuallyRated is False. Neither setter looks at the other
    ''' field.
    ''' </summary>
    Public Property ManualPremium() As Decimal
      Get
        Return m_ManualPremium
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_ManualPremium, val, "ManualPremium", True)
      End Set
    End Property

    Public Property FellowEmployeeCoverageTypeId() As Integer
      Get
        Return m_FellowEmployeeCoverageTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_FellowEmployeeCoverageTypeId, val, "FellowEmployeeCoverageTypeId", True)
      End Set
    End Property

    Public Property CoverageBasisTypeId() As Integer
      Get
        Return m_CoverageBasisTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_CoverageBasisTypeId, val, "CoverageBasisTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' The name has no Id suffix, but the value is an Integer. It is not a Decimal rate and is not
    ''' used in any calculation here.
    ''' </summary>
    Public Property RateBasis() As Integer
      Get
        Return m_RateBasis
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_RateBasis, val, "RateBasis", True)
      End Set
    End Property

    ''' <summary>
    ''' The String is stored whole. It is not split into separate symbols or checked against a list.
    ''' </summary>
    Public Property AutoSymbols() As String
      Get
        Return m_AutoSymbols
      End Get
      Set(ByVal val As String)
        SetFieldValue(m_AutoSymbols, val, "AutoSymbols", True)
      End Set
    End Property

    Public Property ProduceCarried() As String
      Get
        Return m_ProduceCarried
      End Get
      Set(ByVal val As String)
        SetFieldValue(m_ProduceCarried, val, "ProduceCarried", True)
      End Set
    End Property

    ''' <summary>
    ''' The two operation dates are set separately. A From date later than the To date is accepted
    ''' here.
    ''' </summary>
    Public Property PeriodOfOperationsFrom() As InsDateTime
      Get
        Return m_PeriodOfOperationsFrom
      End Get
      Set(ByVal val As InsDateTime)
        SetFieldValue(m_PeriodOfOperationsFrom, val, "PeriodOfOperationsFrom", True)
      End Set
    End Property

    Public Property PeriodOfOperationsTo() As InsDateTime
      Get
        Return m_PeriodOfOperationsTo
      End Get
      Set(ByVal val As InsDateTime)
        SetFieldValue(m_PeriodOfOperationsTo, val, "PeriodOfOperationsTo", True)
      End Set
    End Property

    ''' <summary>
    ''' This is the companion of OtherThanCollisionTypeId. Changing that property does not reset
    ''' this one.
    ''' </summary>
    Public Property OtherThanCollisionSubTypeId() As Integer
      Get
        Return m_OtherThanCollisionSubTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_OtherThanCollisionSubTypeId, val, "OtherThanCollisionSubTypeId", True)
      End Set
    End Property

    Public Property CostOfEquipment() As Decimal
      Get
        Return m_CostOfEquipment
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_CostOfEquipment, val, "CostOfEquipment", True)
      End Set
    End Property

    ''' <summary>
    ''' This type id is separate from NumberOfDays. Setting it does not change the day count.
    ''' </summary>
    Public Property ExtendedNumberOfDaysTypeId() As Integer
      Get
        Return m_ExtendedNumberOfDaysTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_ExtendedNumberOfDaysTypeId, val, "ExtendedNumberOfDaysTypeId", True)
      End Set
    End Property

    Public Property ValuationMethodTypeId() As Integer
      Get
        Return m_ValuationMethodTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_ValuationMethodTypeId, val, "ValuationMethodTypeId", True)
      End Set
    End Property

    Public Property NumberOfLocations() As Integer
      Get
        Return m_NumberOfLocations
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_NumberOfLocations, val, "NumberOfLocations", True)
      End Set
    End Property

    ''' <summary>
    ''' "Parttime" is written as one word with a lowercase t, and the setter's literal uses the same
    ''' spelling.
    ''' </summary>
    Public Property NumberOfParttimeEmployees() As Integer
      Get
        Return m_NumberOfParttimeEmployees
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_NumberOfParttimeEmployees, val, "NumberOfParttimeEmployees", True)
      End Set
    End Property

    Public Property AggregateLimit() As Decimal
      Get
        Return m_AggregateLimit
      End Get
      Set(ByVal val As Decimal)
        SetFieldValue(m_AggregateLimit, val, "AggregateLimit", True)
      End Set
    End Property

    ''' <summary>
    ''' The percent is stored as a type id, not as a Decimal percentage. No increase is applied to
    ''' any amount here.
    ''' </summary>
    Public Property AutomaticIncreasePercentTypeId() As Integer
      Get
        Return m_AutomaticIncreasePercentTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_AutomaticIncreasePercentTypeId, val, "AutomaticIncreasePercentTypeId", True)
      End Set
    End Property

    Public Property MinimumPercentageRentedUsedTypeId() As Integer
      Get
        Return m_MinimumPercentageRentedUsedTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_MinimumPercentageRentedUsedTypeId, val, "MinimumPercentageRentedUsedTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' This flag is stored on its own. It does not require IsBlanketCoverage to be True.
    ''' </summary>
    Public Property IsIncludedInBlanketRating() As Boolean
      Get
        Return m_IsIncludedInBlanketRating
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_IsIncludedInBlanketRating, val, "IsIncludedInBlanketRating", True)
      End Set
    End Property

    Public Property IsCondoCommercialUnitOwnersCoverage() As Boolean
      Get
        Return m_IsCondoCommercialUnitOwnersCoverage
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_IsCondoCommercialUnitOwnersCoverage, val, "IsCondoCommercialUnitOwnersCoverage", True)
      End Set
    End Property

    Public Property IsBusinessIncomeExtraExpenseLimit() As Boolean
      Get
        Return m_IsBusinessIncomeExtraExpenseLimit
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_IsBusinessIncomeExtraExpenseLimit, val, "IsBusinessIncomeExtraExpenseLimit", True)
      End Set
    End Property

    ''' <summary>
    ''' IsPublicUtility and the supply and overhead-transmission flags below are all separate.
    ''' Setting IsPublicUtility to False leaves IsWaterSupply and the rest as they were.
    ''' </summary>
    Public Property IsPublicUtility() As Boolean
      Get
        Return m_IsPublicUtility
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_IsPublicUtility, val, "IsPublicUtility", True)
      End Set
    End Property

    Public Property IsWaterSupply() As Boolean
      Get
        Return m_IsWaterSupply
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_IsWaterSupply, val, "IsWaterSupply", True)
      End Set
    End Property

    Public Property IsCommunicationSupply() As Boolean
      Get
        Return m_IsCommunicationSupply
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_IsCommunicationSupply, val, "IsCommunicationSupply", True)
      End Set
    End Property

    Public Property IsOverheadTransmissionCommunication() As Boolean
      Get
        Return m_IsOverheadTransmissionCommunication
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_IsOverheadTransmissionCommunication, val, "IsOverheadTransmissionCommunication", True)
      End Set
    End Property

    Public Property IsPowerSupply() As Boolean
      Get
        Return m_IsPowerSupply
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_IsPowerSupply, val, "IsPowerSupply", True)
      End Set
    End Property

    Public Property IsOverheadTransmissionPower() As Boolean
      Get
        Return m_IsOverheadTransmissionPower
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_IsOverheadTransmissionPower, val, "IsOverheadTransmissionPower", True)
      End Set
    End Property

    ''' <summary>
    ''' The exclusion flags are independent of each other and of any deductible or limit.
    ''' </summary>
    Public Property IsVandalismExcluded() As Boolean
      Get
        Return m_IsVandalismExcluded
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_IsVandalismExcluded, val, "IsVandalismExcluded", True)
      End Set
    End Property

    Public Property IsSprinklerLeakageExcluded() As Boolean
      Get
        Return m_IsSprinklerLeakageExcluded
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_IsSprinklerLeakageExcluded, val, "IsSprinklerLeakageExcluded", True)
      End Set
    End Property

    ''' <summary>
    ''' The permit dates are set separately, and no order is enforced between them.
    ''' </summary>
    Public Property PermitPeriodFromDate() As InsDateTime
      Get
        Return m_PermitPeriodFromDate
      End Get
      Set(ByVal val As InsDateTime)
        SetFieldValue(m_PermitPeriodFromDate, val, "PermitPeriodFromDate", True)
      End Set
    End Property

    Public Property PermitPeriodToDate() As InsDateTime
      Get
        Return m_PermitPeriodToDate
      End Get
      Set(ByVal val As InsDateTime)
        SetFieldValue(m_PermitPeriodToDate, val, "PermitPeriodToDate", True)
      End Set
    End Property

    ''' <summary>
    ''' Stored as given. Nothing here compares it with the permit or operation dates.
    ''' </summary>
    Public Property RetroactiveDate() As InsDateTime
      Get
        Return m_RetroactiveDate
      End Get
      Set(ByVal val As InsDateTime)
        SetFieldValue(m_RetroactiveDate, val, "RetroactiveDate", True)
      End Set
    End Property

    ''' <summary>
    ''' This flag and the refrigeration, breakdown and power-outage flags that follow are stored one
    ''' by one, and no setter links them.
    ''' </summary>
    Public Property IsMineSubsidence() As Boolean
      Get
        Return m_IsMineSubsidence
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_IsMineSubsidence, val, "IsMineSubsidence", True)
      End Set
    End Property

    Public Property IsRefrigerationMaintenanceAgreement() As Boolean
      Get
        Return m_IsRefrigerationMaintenanceAgreement
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_IsRefrigerationMaintenanceAgreement, val, "IsRefrigerationMaintenanceAgreement", True)
      End Set
    End Property

    Public Property IsRefrigeratedBackupSystem() As Boolean
      Get
        Return m_IsRefrigeratedBackupSystem
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_IsRefrigeratedBackupSystem, val, "IsRefrigeratedBackupSystem", True)
      End Set
    End Property

    Public Property IsBreakdownOrContamination() As Boolean
      Get
        Return m_IsBreakdownOrContamination
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_IsBreakdownOrContamination, val, "IsBreakdownOrContamination", True)
      End Set
    End Property

    Public Property IsPowerOutage() As Boolean
      Get
        Return m_IsPowerOutage
      End Get
      Set(ByVal val As Boolean)
        SetFieldValue(m_IsPowerOutage, val, "IsPowerOutage", True)
      End Set
    End Property

    ''' <summary>
    ''' Because the field starts as String.Empty, this returns "" on a new record. A setter call
    ''' with Nothing can still store Nothing, since the setter does not replace it.
    ''' </summary>
    Public Property NameInformation() As String
      Get
        Return m_NameInformation
      End Get
      Set(ByVal val As String)
        SetFieldValue(m_NameInformation, val, "NameInformation", True)
      End Set
    End Property

    ''' <summary>
    ''' The getter returns exactly what was stored. Unlike CoverageNum, there is no substitute for
    ''' Nothing.
    ''' </summary>
    Public Property AddressInformation() As String
      Get
        Return m_AddressInformation
      End Get
      Set(ByVal val As String)
        SetFieldValue(m_AddressInformation, val, "AddressInformation", True)
      End Set
    End Property

    ''' <summary>
    ''' This String is stored as given, with no parsing.
    ''' </summary>
    Public Property EmployeeBenefitsProgram() As String
      Get
        Return m_EmployeeBenefitsProgram
      End Get
      Set(ByVal val As String)
        SetFieldValue(m_EmployeeBenefitsProgram, val, "EmployeeBenefitsProgram", True)
      End Set
    End Property

    ''' <summary>
    ''' Starts at 0 through its explicit initializer, the same as the Integer default.
    ''' </summary>
    Public Property MobileHomeContentsCoverageTypeId() As Integer
      Get
        Return m_MobileHomeContentsCoverageTypeId
      End Get
      Set(ByVal val As Integer)
        SetFieldValue(m_MobileHomeContentsCoverageTypeId, val, "MobileHomeContentsCoverageTypeId", True)
      End Set
    End Property

#End Region

  End Class
End Namespace
