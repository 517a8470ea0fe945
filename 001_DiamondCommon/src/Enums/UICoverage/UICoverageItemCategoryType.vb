Namespace Enums.UICoverage

''' <summary>
''' Numbered categories for the fields of a coverage entry. The integer behind each member is the
''' code other services share, so each number must stay fixed once it is in use. Renumbering a
''' member, or reusing a number for another meaning, silently changes what a stored or received code
''' means. The numbers are not contiguous, so nothing should treat them as a dense range, loop from
''' zero to a maximum, or use them as array indexes. Use the members themselves, or Enum.GetValues,
''' when every category is needed.
''' </summary>
<Serializable>
<System.Runtime.Serialization.DataContract(Name:="UICoverageItemCategoryType")>
Public Enum UICoverageItemCategoryType
    ''' <summary>
    ''' Every Value string in this enum is the decimal text of the member's own integer, so
    ''' DataContractSerializer writes "6" rather than "Limit". Keep that rule for new members. A
    ''' Value that differs from the integer makes the data-contract form disagree with serializers
    ''' that write the integer or the member name. NA is also the default of the type, so an unset
    ''' field of this enum reads as NA.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="0")>
    NA = 0

    ''' <summary>
    ''' Other (1) and IsOther (317) are separate codes. Picking the wrong one changes the meaning
    ''' without any error.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="1")>
    Other = 1

    ''' <summary>
    ''' FullTermPremium is code 2. FullTermDepositPremium (65) and MinimumPremiumFullterm (278) are
    ''' separate codes, and the shared words in their names link nothing in their numbers.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="2")>
    FullTermPremium = 2

    <System.Runtime.Serialization.EnumMember(Value:="3")>
    FullyEarned = 3

    ''' <summary>
    ''' Deductible (4) is one of several codes with Deductible in the name: DeductibleType is 48,
    ''' WindstormOrHailDeductibleType 227, MinimumDeductible 284 and MaximumDeductible 285. Pick
    ''' each one by name, because none can be reached from 4 by arithmetic.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="4")>
    Deductible = 4

    <System.Runtime.Serialization.EnumMember(Value:="5")>
    Rate = 5

    ''' <summary>
    ''' Limit has two textual forms. Limit.ToString() gives "Limit", while the data-contract form
    ''' gives "6". Enum.Parse accepts either "Limit" or "6" and returns the same member, because it
    ''' also parses numeric strings.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="6")>
    Limit = 6

    ''' <summary>
    ''' ExtendedNumberOfDays (7) and NumberOfDays (51) are distinct codes, and neither is derived
    ''' from the other.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="7")>
    ExtendedNumberOfDays = 7

    <System.Runtime.Serialization.EnumMember(Value:="8")>
    ApplyToAllRisk = 8

    ''' <summary>
    ''' A member whose name ends in Type, such as ValuationMethodType, is still only the integer 9,
    ''' like every other member of this enum.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="9")>
    ValuationMethodType = 9

    <System.Runtime.Serialization.EnumMember(Value:="10")>
    AutomaticIncreasePercent = 10

    <System.Runtime.Serialization.EnumMember(Value:="11")>
    MinimumPercentageRentedUsed = 11

    ''' <summary>
    ''' NumberOfLocations (12), LocationNum (47) and LocationType (157) are three unrelated codes
    ''' that share a word.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="12")>
    NumberOfLocations = 12

    ''' <summary>
    ''' The lower-case t in "Parttime" is part of the member name. Enum.Parse is case-sensitive
    ''' unless ignoreCase is True, so "NumberOfPartTimeEmployees" fails to parse, although the code
    ''' 13 is unaffected.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="13")>
    NumberOfParttimeEmployees = 13

    ''' <summary>
    ''' IsIncludedInBlanketRating (14) and IsAllIncludedInBlanketRating (240) are distinct codes.
    ''' The same holds for IsBlanketCoverage (107), ReComputeBlanketAverageRate (161) and
    ''' TotalBlanketLimit (241).
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="14")>
    IsIncludedInBlanketRating = 14

    <System.Runtime.Serialization.EnumMember(Value:="15")>
    IsCondoCommercialUnitOwnersCoverage = 15

    <System.Runtime.Serialization.EnumMember(Value:="16")>
    IsBusinessIncomeExtraExpenseLimit = 16

    <System.Runtime.Serialization.EnumMember(Value:="17")>
    IsPublicUtility = 17

    ''' <summary>
    ''' IsPublicUtility through IsOverheadTransmissionPower form the contiguous run 17 to 22.
    ''' Members with similar names, CommunicationSupplyType (177), PowerSupplyType (178) and
    ''' ExcludeOverheadTransmissionLines (362), lie far outside it, so a range test on 17..22 does
    ''' not include them.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="18")>
    IsWaterSupply = 18

    <System.Runtime.Serialization.EnumMember(Value:="19")>
    IsCommunicationSupply = 19

    ''' <summary>
    ''' IsCommunicationSupply (19) sits next to IsOverheadTransmissionCommunication (20), and
    ''' IsPowerSupply (21) next to IsOverheadTransmissionPower (22). IsWaterSupply (18) comes before
    ''' both pairs and has no overhead member beside it.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="20")>
    IsOverheadTransmissionCommunication = 20

    <System.Runtime.Serialization.EnumMember(Value:="21")>
    IsPowerSupply = 21

    <System.Runtime.Serialization.EnumMember(Value:="22")>
    IsOverheadTransmissionPower = 22

    <System.Runtime.Serialization.EnumMember(Value:="23")>
    IsVandalismExcluded = 23

    <System.Runtime.Serialization.EnumMember(Value:="24")>
    IsSprinklerLeakageExcluded = 24

    ''' <summary>
    ''' RetroactiveDate is code 25 and has no From or To partner next to it.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="25")>
    RetroactiveDate = 25

    ''' <summary>
    ''' PermitPeriodFromDate and PermitPeriodToDate are 26 and 27. FromDate/ToDate (211/212),
    ''' PeriodOfOperationsFrom/To (216/217) and FromShipmentDate/ToShipmentDate (320/321) follow the
    ''' same pattern, From first and To one number higher. Each pair is still its own set of codes
    ''' and cannot stand in for another.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="26")>
    PermitPeriodFromDate = 26

    <System.Runtime.Serialization.EnumMember(Value:="27")>
    PermitPeriodToDate = 27

    <System.Runtime.Serialization.EnumMember(Value:="28")>
    AggregateLimit = 28

    ''' <summary>
    ''' CheckboxCoverage (29) has a lower-case b, while VisualOnlyCheckBox (299) has an upper-case
    ''' B. A name taken from text has to match that case exactly when it is parsed without
    ''' ignoreCase.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="29")>
    CheckboxCoverage = 29

    ''' <summary>
    ''' NumberOfEmployees (30) is separate from NumberOfParttimeEmployees (13),
    ''' NumberOfRatableEmployees (119) and NumberOfExcludedEmployees (424).
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="30")>
    NumberOfEmployees = 30

    <System.Runtime.Serialization.EnumMember(Value:="31")>
    IsMineSubsidence = 31

    ''' <summary>
    ''' WaitingPeriod (32), WaitingPeriodType (186) and WaitingPeriodHours (364) are three distinct
    ''' codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="32")>
    WaitingPeriod = 32

    <System.Runtime.Serialization.EnumMember(Value:="33")>
    TotalBuildingAndPersonalPropertyLimits = 33

    ''' <summary>
    ''' IsFairways, IsGreens, IsTees and IsTrees (34 to 37) name the same parts, in the same order,
    ''' as CoveredHolesFairways to CoveredHolesTrees (38 to 41). Each Is member is therefore exactly
    ''' 4 below its partner: IsGreens 35 + 4 = 39, CoveredHolesGreens. The offset holds only inside
    ''' this block.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="34")>
    IsFairways = 34

    <System.Runtime.Serialization.EnumMember(Value:="35")>
    IsGreens = 35

    <System.Runtime.Serialization.EnumMember(Value:="36")>
    IsTees = 36

    <System.Runtime.Serialization.EnumMember(Value:="37")>
    IsTrees = 37

    ''' <summary>
    ''' NumberOfHoles is 346, far from this block, so stepping past 41 never reaches it.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="38")>
    CoveredHolesFairways = 38

    <System.Runtime.Serialization.EnumMember(Value:="39")>
    CoveredHolesGreens = 39

    <System.Runtime.Serialization.EnumMember(Value:="40")>
    CoveredHolesTees = 40

    <System.Runtime.Serialization.EnumMember(Value:="41")>
    CoveredHolesTrees = 41

    <System.Runtime.Serialization.EnumMember(Value:="42")>
    LoadingChargeType = 42

    ''' <summary>
    ''' RelatedCoverageLimit1, 2 and 3 are 43, 44 and 76. They are not consecutive, so code that
    ''' adds an offset to the first one misses the third. For example, 43 + 2 = 45, which is
    ''' IncreasedLimitWithAuthority.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="43")>
    RelatedCoverageLimit1 = 43

    ''' <summary>
    ''' Code that needs the n-th related limit should map 1, 2 and 3 to 43, 44 and 76 through an
    ''' explicit table or Select Case.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="44")>
    RelatedCoverageLimit2 = 44

    ''' <summary>
    ''' IncreasedLimitWithAuthority (45), IncludedLimit (202), IncreasedLimit (203) and
    ''' ComboWithIncreasedLimit (416) are four separate codes, whatever words their names share.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="45")>
    IncreasedLimitWithAuthority = 45

    ''' <summary>
    ''' Members that begin with Has or Is hold an integer like every other member. HasCoverage is
    ''' just 46, and no True or False is part of the member.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="46")>
    HasCoverage = 46

    ''' <summary>
    ''' LocationNum (47) and BuildingNum (75) end in Num rather than Number, so a name search for
    ''' "Number" misses both, while it does find TenantNumber (380).
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="47")>
    LocationNum = 47

    <System.Runtime.Serialization.EnumMember(Value:="48")>
    DeductibleType = 48

    ''' <summary>
    ''' OTCSubType (49) and OtherThanCollisionType (53) are distinct codes, and nothing in the enum
    ''' ties them together.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="49")>
    OTCSubType = 49

    <System.Runtime.Serialization.EnumMember(Value:="50")>
    CostOfEquipment = 50

    ''' <summary>
    ''' NumberOfDays (51) and NumberOfDaysType (238) are distinct codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="51")>
    NumberOfDays = 51

    <System.Runtime.Serialization.EnumMember(Value:="52")>
    BasisType = 52

    <System.Runtime.Serialization.EnumMember(Value:="53")>
    OtherThanCollisionType = 53

    ''' <summary>
    ''' NewAutomobiles through AllInterestsInNonOwnedAutos form the contiguous run 54 to 59. A range
    ''' test on 54..59 matches exactly these six members and no other.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="54")>
    NewAutomobiles = 54

    <System.Runtime.Serialization.EnumMember(Value:="55")>
    UsedAutomobiles = 55

    <System.Runtime.Serialization.EnumMember(Value:="56")>
    YourInterestInOwnCoveredAutos = 56

    <System.Runtime.Serialization.EnumMember(Value:="57")>
    YourInterestInFinancedCoveredAutos = 57

    <System.Runtime.Serialization.EnumMember(Value:="58")>
    YourInterestAndCreditorNamedAsLossPayee = 58

    <System.Runtime.Serialization.EnumMember(Value:="59")>
    AllInterestsInNonOwnedAutos = 59

    <System.Runtime.Serialization.EnumMember(Value:="60")>
    LimitType = 60

    ''' <summary>
    ''' ReportingPeriodType (61), Reporting (68) and NonReporting (218) are independent codes. None
    ''' of them is the numeric opposite of another.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="61")>
    ReportingPeriodType = 61

    <System.Runtime.Serialization.EnumMember(Value:="62")>
    PremiumAdjustmentPeriodType = 62

    ''' <summary>
    ''' DepositPremiumFactor, ManualRateDepositPremium and FullTermDepositPremium are 63, 64 and 65.
    ''' OverrideDepositPremium is 288 and sits with OverrideDepositReason (289) and OverrideComments
    ''' (290), not with this run.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="63")>
    DepositPremiumFactor = 63

    <System.Runtime.Serialization.EnumMember(Value:="64")>
    ManualRateDepositPremium = 64

    <System.Runtime.Serialization.EnumMember(Value:="65")>
    FullTermDepositPremium = 65

    ''' <summary>
    ''' NumberOfPlates (66) and DescriptionOfPlates (96) are thirty apart, and neither is reached
    ''' from the other by offset.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="66")>
    NumberOfPlates = 66

    <System.Runtime.Serialization.EnumMember(Value:="67")>
    DailyReimbursement = 67

    <System.Runtime.Serialization.EnumMember(Value:="68")>
    Reporting = 68

    <System.Runtime.Serialization.EnumMember(Value:="69")>
    LimitedLiabilityForCustomers = 69

    <System.Runtime.Serialization.EnumMember(Value:="70")>
    Waive100DeductibleCompletedOperations = 70

    <System.Runtime.Serialization.EnumMember(Value:="71")>
    EmployeeBenefitsProgram = 71

    ''' <summary>
    ''' Description codes are scattered through the list: DescriptionOfPlates 96,
    ''' CoverageDescription 115, DescriptionOfOperations 144, ProductDescription 145,
    ''' ScheduledCoverageClassDescription 373, DescriptionInformation 393, and PropertyDescription
    ''' here at 72.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="72")>
    PropertyDescription = 72

    <System.Runtime.Serialization.EnumMember(Value:="73")>
    NameOfPerson = 73

    <System.Runtime.Serialization.EnumMember(Value:="74")>
    NumberOfCardHolders = 74

    <System.Runtime.Serialization.EnumMember(Value:="75")>
    BuildingNum = 75

    <System.Runtime.Serialization.EnumMember(Value:="76")>
    RelatedCoverageLimit3 = 76

    <System.Runtime.Serialization.EnumMember(Value:="77")>
    IsLegalLiability = 77

    <System.Runtime.Serialization.EnumMember(Value:="78")>
    NumberOfSwimmingPools = 78

    <System.Runtime.Serialization.EnumMember(Value:="79")>
    NumberOfAmusementAreas = 79

    ''' <summary>
    ''' WageRate (80) is unrelated by number to Rate (5), AverageRate (156), RatingType (235) and
    ''' RateGroup (332).
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="80")>
    WageRate = 80

    ''' <summary>
    ''' EarthquakeBuildingClassificationType (81) is the lowest code with Earthquake in its name.
    ''' IsEarthquakeApplies (169), EarthquakeManualPremium (170), ExcludeEarthquake (365) and
    ''' EarthquakeZone (431) are spread across the list.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="81")>
    EarthquakeBuildingClassificationType = 81

    ''' <summary>
    ''' No members exist for 82 and 83. An integer cast to this enum does not have to be a listed
    ''' member. DataContractSerializer rejects such a value both when writing it and when reading
    ''' it, so check with Enum.IsDefined before converting codes taken from storage.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="84")>
    CostOfHire = 84

    <System.Runtime.Serialization.EnumMember(Value:="85")>
    IfAnyBasis = 85

    <System.Runtime.Serialization.EnumMember(Value:="86")>
    NumberOfPartners = 86

    ''' <summary>
    ''' NumberOfVolunteers (87), VolunteerWorkersExclusionBuyback (91) and IsVolunteersAsInsured
    ''' (414) are three separate codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="87")>
    NumberOfVolunteers = 87

    <System.Runtime.Serialization.EnumMember(Value:="88")>
    HoldHarmless = 88

    <System.Runtime.Serialization.EnumMember(Value:="89")>
    CoverageType = 89

    <System.Runtime.Serialization.EnumMember(Value:="90")>
    IncreasedPeriodOfRestoration = 90

    <System.Runtime.Serialization.EnumMember(Value:="91")>
    VolunteerWorkersExclusionBuyback = 91

    ''' <summary>
    ''' PerDay (92), PerUnit (215) and DailyReimbursement (67) are unrelated codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="92")>
    PerDay = 92

    <System.Runtime.Serialization.EnumMember(Value:="93")>
    MaximumAmount = 93

    <System.Runtime.Serialization.EnumMember(Value:="94")>
    NamedInsuredsBusiness = 94

    <System.Runtime.Serialization.EnumMember(Value:="95")>
    ExtendNonOwnershipLiability = 95

    <System.Runtime.Serialization.EnumMember(Value:="96")>
    DescriptionOfPlates = 96

    <System.Runtime.Serialization.EnumMember(Value:="97")>
    AggregateLiabilityIncrementType = 97

    <System.Runtime.Serialization.EnumMember(Value:="98")>
    MedicalPaymentsType = 98

    ''' <summary>
    ''' 99 has no member.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="100")>
    NumberofDriverTrips = 100

    ''' <summary>
    ''' CoverageBasisType (101), BasisType (52), IfAnyBasis (85), CoverageType (89) and
    ''' CoverageCodeCoverageType (280) are five distinct codes. A member chosen by a partial name
    ''' match can easily be the wrong one.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="101")>
    CoverageBasisType = 101

    ''' <summary>
    ''' TotalNumberofCarTrips (102) and NumberofDriverTrips (100) write "of" in lower case, unlike
    ''' the NumberOf members. Enum.Parse without ignoreCase therefore throws on
    ''' "NumberOfDriverTrips", while the codes themselves are unaffected.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="102")>
    TotalNumberofCarTrips = 102

    ''' <summary>
    ''' 103 has no member.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="104")>
    PriceNewType = 104

    ''' <summary>
    ''' MileageRangeType (105), PriorMileage (411) and EstimatedMileage (412) are separate codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="105")>
    MileageRangeType = 105

    ''' <summary>
    ''' 106 has no member.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="107")>
    IsBlanketCoverage = 107

    ''' <summary>
    ''' PropertyAtAllCoveredJobSitesCombined, PropertyInTransit and
    ''' PropertyAtTemporaryStorageLocation form the run 108 to 110. DesignatedJobSite (151) and
    ''' IsLoanedToOthersAtYourJobsite (305) lie elsewhere, and "Jobsite" there differs in case from
    ''' "JobSites".
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="108")>
    PropertyAtAllCoveredJobSitesCombined = 108

    <System.Runtime.Serialization.EnumMember(Value:="109")>
    PropertyInTransit = 109

    <System.Runtime.Serialization.EnumMember(Value:="110")>
    PropertyAtTemporaryStorageLocation = 110

    <System.Runtime.Serialization.EnumMember(Value:="111")>
    ComprehensiveOnly = 111

    <System.Runtime.Serialization.EnumMember(Value:="112")>
    FellowEmployeeCoverageType = 112

    ''' <summary>
    ''' AdjustmentFactor (113) and DepositPremiumFactor (63) are unrelated codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="113")>
    AdjustmentFactor = 113

    ''' <summary>
    ''' Each total is its own code: TotalBuildingAndPersonalPropertyLimits 33, TotalCoverageLimit
    ''' 114, TotalBlanketLimit 241, TotalBroadFormLimit 242, TotalScheduledLimit 249 and
    ''' TotalScheduledLocationBuildingLimit 375.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="114")>
    TotalCoverageLimit = 114

    <System.Runtime.Serialization.EnumMember(Value:="115")>
    CoverageDescription = 115

    ''' <summary>
    ''' 116 to 118 have no members.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="119")>
    NumberOfRatableEmployees = 119

    ''' <summary>
    ''' FaithfulPerformanceOfDutyType (120) and IsFaithfulPerformanceOfDuty (135) are distinct codes
    ''' fifteen apart.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="120")>
    FaithfulPerformanceOfDutyType = 120

    <System.Runtime.Serialization.EnumMember(Value:="121")>
    IsRequireRecordOfChecks = 121

    ''' <summary>
    ''' The IsInclude members are not contiguous. IsIncludeGuestsProperty is 122,
    ''' IsIncludeSellingPriceOrProcessingCharge 126, IsIncludeTheftFromUnattendedVehicle 267 and
    ''' IsIncludeTheft 399.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="122")>
    IsIncludeGuestsProperty = 122

    ''' <summary>
    ''' 123 to 125 have no members.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="126")>
    IsIncludeSellingPriceOrProcessingCharge = 126

    <System.Runtime.Serialization.EnumMember(Value:="127")>
    IsLimitToRobberyOnly = 127

    ''' <summary>
    ''' EmployeeTheftScheduleType (128) and IsScheduleOnFile (302) are unrelated codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="128")>
    EmployeeTheftScheduleType = 128

    ''' <summary>
    ''' 129 has no member.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="130")>
    NumberOfAdditionalPremises = 130

    ''' <summary>
    ''' 131 to 134 have no members.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="135")>
    IsFaithfulPerformanceOfDuty = 135

    ''' <summary>
    ''' NumberOfPremises (136), NumberOfAdditionalPremises (130) and
    ''' IsLimitationOfCoverageToInsuredPremises (150) are separate codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="136")>
    NumberOfPremises = 136

    ''' <summary>
    ''' 137 to 140 have no members.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="141")>
    NumberOfBodies = 141

    ''' <summary>
    ''' NumberOfBodies, NumberOfBurials and NumberOfPastoralCounselors are the consecutive codes
    ''' 141, 142 and 143.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="142")>
    NumberOfBurials = 142

    <System.Runtime.Serialization.EnumMember(Value:="143")>
    NumberOfPastoralCounselors = 143

    <System.Runtime.Serialization.EnumMember(Value:="144")>
    DescriptionOfOperations = 144

    <System.Runtime.Serialization.EnumMember(Value:="145")>
    ProductDescription = 145

    ''' <summary>
    ''' SalesManufacturers through SalesClubs are the consecutive codes 146 to 149. ManufacturerName
    ''' (337) is not part of this run.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="146")>
    SalesManufacturers = 146

    <System.Runtime.Serialization.EnumMember(Value:="147")>
    SalesRestaurants = 147

    <System.Runtime.Serialization.EnumMember(Value:="148")>
    SalesPackageStores = 148

    <System.Runtime.Serialization.EnumMember(Value:="149")>
    SalesClubs = 149

    <System.Runtime.Serialization.EnumMember(Value:="150")>
    IsLimitationOfCoverageToInsuredPremises = 150

    <System.Runtime.Serialization.EnumMember(Value:="151")>
    DesignatedJobSite = 151

    ''' <summary>
    ''' NameInformation (152) and AddressInformation (153) sit together. DescriptionInformation is
    ''' 393, City 310, State 311 and ScheduledCoverageAddress 359.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="152")>
    NameInformation = 152

    <System.Runtime.Serialization.EnumMember(Value:="153")>
    AddressInformation = 153

    ''' <summary>
    ''' CoinsuranceType (154) and IsWaiveCoinsurance (269) are separate codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="154")>
    CoinsuranceType = 154

    <System.Runtime.Serialization.EnumMember(Value:="155")>
    IsAgreedValue = 155

    ''' <summary>
    ''' AverageRate (156) and ReComputeBlanketAverageRate (161) differ. The capital C inside
    ''' "ReCompute" matters when names are matched case-sensitively.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="156")>
    AverageRate = 156

    <System.Runtime.Serialization.EnumMember(Value:="157")>
    LocationType = 157

    <System.Runtime.Serialization.EnumMember(Value:="158")>
    IsAntiVirusWaiver = 158

    <System.Runtime.Serialization.EnumMember(Value:="159")>
    IsVehicleExclusion = 159

    <System.Runtime.Serialization.EnumMember(Value:="160")>
    IsExcludeBusinessIncome = 160

    <System.Runtime.Serialization.EnumMember(Value:="161")>
    ReComputeBlanketAverageRate = 161

    <System.Runtime.Serialization.EnumMember(Value:="162")>
    IndemnityOptionType = 162

    <System.Runtime.Serialization.EnumMember(Value:="163")>
    ComputationMethodType = 163

    ''' <summary>
    ''' ConstructionType (164) is unrelated by number to RatingConstructionProtectionCodeType (179)
    ''' and IsConstructionMaterialsHandlingEquipment (277).
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="164")>
    ConstructionType = 164

    <System.Runtime.Serialization.EnumMember(Value:="165")>
    IsAdditionalInsurableInterests = 165

    ''' <summary>
    ''' CauseOfLossType (166), ExceptedCauseOfLossType (173) and
    ''' TaxExcludedFromAllCausesOfLossExceptTheft (233) are three separate codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="166")>
    CauseOfLossType = 166

    ''' <summary>
    ''' IsExcludeWindstorm (167) is separate from IsWindstormOrHailDeductiblePercentage (226) and
    ''' WindstormOrHailDeductibleType (227).
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="167")>
    IsExcludeWindstorm = 167

    ''' <summary>
    ''' InflationGuardType (168) and AutomaticIncreasePercent (10) are unrelated codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="168")>
    InflationGuardType = 168

    <System.Runtime.Serialization.EnumMember(Value:="169")>
    IsEarthquakeApplies = 169

    <System.Runtime.Serialization.EnumMember(Value:="170")>
    EarthquakeManualPremium = 170

    ''' <summary>
    ''' BusinessPropertyType (171), PersonalPropertyType (176) and PropertyClassification (374) are
    ''' distinct codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="171")>
    BusinessPropertyType = 171

    <System.Runtime.Serialization.EnumMember(Value:="172")>
    BasicGroupIIRateType = 172

    <System.Runtime.Serialization.EnumMember(Value:="173")>
    ExceptedCauseOfLossType = 173

    <System.Runtime.Serialization.EnumMember(Value:="174")>
    MasonryVeneerLimitationPercentageType = 174

    ''' <summary>
    ''' 175 has no member.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="176")>
    PersonalPropertyType = 176

    <System.Runtime.Serialization.EnumMember(Value:="177")>
    CommunicationSupplyType = 177

    <System.Runtime.Serialization.EnumMember(Value:="178")>
    PowerSupplyType = 178

    <System.Runtime.Serialization.EnumMember(Value:="179")>
    RatingConstructionProtectionCodeType = 179

    <System.Runtime.Serialization.EnumMember(Value:="180")>
    IsBusinessIncomePremiumAdjustment = 180

    <System.Runtime.Serialization.EnumMember(Value:="181")>
    IsApartmentOrCondominium = 181

    <System.Runtime.Serialization.EnumMember(Value:="182")>
    IsLimitExcludesCostOfPowerHeatRefrigeration = 182

    ''' <summary>
    ''' BusinessIncomeType (183) is separate from IsBusinessIncomeExtraExpenseLimit (16),
    ''' IsExcludeBusinessIncome (160), IsBusinessIncomePremiumAdjustment (180) and
    ''' MiningPropertiesBusinessIncomeType (237).
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="183")>
    BusinessIncomeType = 183

    <System.Runtime.Serialization.EnumMember(Value:="184")>
    CivilAuthorityIncreasedCoveragePeriodType = 184

    ''' <summary>
    ''' TimePeriodType (185), ExtendedPeriodType (187), MonthlyPeriodType (236), IndemnityOptionType
    ''' (162) and ExtendedPeriodOfIndemnityOption (389) are five unrelated codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="185")>
    TimePeriodType = 185

    <System.Runtime.Serialization.EnumMember(Value:="186")>
    WaitingPeriodType = 186

    <System.Runtime.Serialization.EnumMember(Value:="187")>
    ExtendedPeriodType = 187

    ''' <summary>
    ''' IsMaximumPeriod (188) and MaximumAmount (93) are unrelated codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="188")>
    IsMaximumPeriod = 188

    ''' <summary>
    ''' IsOrdinaryPayrollLimitationExclusion (189), OrdinaryPayrollType (378) and Payroll (386) are
    ''' separate codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="189")>
    IsOrdinaryPayrollLimitationExclusion = 189

    ''' <summary>
    ''' SquareFeetUsedManufacturing, SquareFeetUsedMercantile and SquareFeetUsedRental are the run
    ''' 190 to 192.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="190")>
    SquareFeetUsedManufacturing = 190

    <System.Runtime.Serialization.EnumMember(Value:="191")>
    SquareFeetUsedMercantile = 191

    <System.Runtime.Serialization.EnumMember(Value:="192")>
    SquareFeetUsedRental = 192

    ''' <summary>
    ''' 193 has no member.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="194")>
    NumberOfMonths = 194

    ''' <summary>
    ''' 195 and 196 have no members.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="197")>
    IsDwellingStructure = 197

    ''' <summary>
    ''' Within 198 to 201, month comes before day, and the expiration pair follows the effective
    ''' pair. The matching expiration member is therefore 2 higher: EffectiveDay 199 + 2 = 201,
    ''' ExpirationDay.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="198")>
    EffectiveMonth = 198

    <System.Runtime.Serialization.EnumMember(Value:="199")>
    EffectiveDay = 199

    <System.Runtime.Serialization.EnumMember(Value:="200")>
    ExpirationMonth = 200

    <System.Runtime.Serialization.EnumMember(Value:="201")>
    ExpirationDay = 201

    <System.Runtime.Serialization.EnumMember(Value:="202")>
    IncludedLimit = 202

    <System.Runtime.Serialization.EnumMember(Value:="203")>
    IncreasedLimit = 203

    <System.Runtime.Serialization.EnumMember(Value:="204")>
    LossCost = 204

    ''' <summary>
    ''' PremiumType (205), TotalCoveragePremium (220) and SpecifiedAutoPremium (415) are independent
    ''' codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="205")>
    PremiumType = 205

    ''' <summary>
    ''' Comment (206) and OverrideComments (290) are different codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="206")>
    Comment = 206

    <System.Runtime.Serialization.EnumMember(Value:="207")>
    AnnualStatementLineType = 207

    <System.Runtime.Serialization.EnumMember(Value:="208")>
    IsRefrigerationMaintenanceAgreement = 208

    <System.Runtime.Serialization.EnumMember(Value:="209")>
    IsBreakdownOrContamination = 209

    <System.Runtime.Serialization.EnumMember(Value:="210")>
    IsPowerOutage = 210

    <System.Runtime.Serialization.EnumMember(Value:="211")>
    FromDate = 211

    <System.Runtime.Serialization.EnumMember(Value:="212")>
    ToDate = 212

    ''' <summary>
    ''' RiskType (213), ApplyToAllRisk (8) and IsBuildersRiskRenovation (232) are unrelated codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="213")>
    RiskType = 213

    <System.Runtime.Serialization.EnumMember(Value:="214")>
    IsTowingBusiness = 214

    <System.Runtime.Serialization.EnumMember(Value:="215")>
    PerUnit = 215

    <System.Runtime.Serialization.EnumMember(Value:="216")>
    PeriodOfOperationsFrom = 216

    <System.Runtime.Serialization.EnumMember(Value:="217")>
    PeriodOfOperationsTo = 217

    <System.Runtime.Serialization.EnumMember(Value:="218")>
    NonReporting = 218

    ''' <summary>
    ''' 219 has no member.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="220")>
    TotalCoveragePremium = 220

    ''' <summary>
    ''' 221 and 222 have no members. EffectiveDate and ExpirationDate are separate codes from
    ''' EffectiveMonth (198), EffectiveDay (199), ExpirationMonth (200) and ExpirationDay (201).
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="223")>
    EffectiveDate = 223

    <System.Runtime.Serialization.EnumMember(Value:="224")>
    ExpirationDate = 224

    <System.Runtime.Serialization.EnumMember(Value:="225")>
    IsWithExtraExpense = 225

    <System.Runtime.Serialization.EnumMember(Value:="226")>
    IsWindstormOrHailDeductiblePercentage = 226

    <System.Runtime.Serialization.EnumMember(Value:="227")>
    WindstormOrHailDeductibleType = 227

    ''' <summary>
    ''' 228 to 231 have no members.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="232")>
    IsBuildersRiskRenovation = 232

    <System.Runtime.Serialization.EnumMember(Value:="233")>
    TaxExcludedFromAllCausesOfLossExceptTheft = 233

    <System.Runtime.Serialization.EnumMember(Value:="234")>
    IsManufacturersConsequentialLossAssumption = 234

    <System.Runtime.Serialization.EnumMember(Value:="235")>
    RatingType = 235

    <System.Runtime.Serialization.EnumMember(Value:="236")>
    MonthlyPeriodType = 236

    <System.Runtime.Serialization.EnumMember(Value:="237")>
    MiningPropertiesBusinessIncomeType = 237

    <System.Runtime.Serialization.EnumMember(Value:="238")>
    NumberOfDaysType = 238

    <System.Runtime.Serialization.EnumMember(Value:="239")>
    LimitsOnLossPaymentsType = 239

    <System.Runtime.Serialization.EnumMember(Value:="240")>
    IsAllIncludedInBlanketRating = 240

    <System.Runtime.Serialization.EnumMember(Value:="241")>
    TotalBlanketLimit = 241

    <System.Runtime.Serialization.EnumMember(Value:="242")>
    TotalBroadFormLimit = 242

    ''' <summary>
    ''' SprinklerType (243) and IsSprinklerLeakageExcluded (24) are separate codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="243")>
    SprinklerType = 243

    <System.Runtime.Serialization.EnumMember(Value:="244")>
    MobileHomeContentsCoverageType = 244

    ''' <summary>
    ''' The units in the names FeetToFireHydrant (245) and MilesToFireDepartment (246) are only part
    ''' of the names. Each member is still just its code.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="245")>
    FeetToFireHydrant = 245

    <System.Runtime.Serialization.EnumMember(Value:="246")>
    MilesToFireDepartment = 246

    <System.Runtime.Serialization.EnumMember(Value:="247")>
    JobClassification = 247

    ''' <summary>
    ''' 248 has no member.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="249")>
    TotalScheduledLimit = 249

    ''' <summary>
    ''' The largest hole in the list sits here: 250 to 265 have no members. Any new member must use
    ''' the code the other services already use for that category, not the next free number found in
    ''' this list.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="266")>
    IsLibrary = 266

    <System.Runtime.Serialization.EnumMember(Value:="267")>
    IsIncludeTheftFromUnattendedVehicle = 267

    <System.Runtime.Serialization.EnumMember(Value:="268")>
    IsNamedPerils = 268

    <System.Runtime.Serialization.EnumMember(Value:="269")>
    IsWaiveCoinsurance = 269

    ''' <summary>
    ''' IsExcludingOtherStock (270) begins "IsExcluding", while IsExcludeWindstorm (167) begins
    ''' "IsExclude". A prefix search on one spelling misses the other.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="270")>
    IsExcludingOtherStock = 270

    ''' <summary>
    ''' 271 to 275 have no members.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="276")>
    IsFarmMachinery = 276

    <System.Runtime.Serialization.EnumMember(Value:="277")>
    IsConstructionMaterialsHandlingEquipment = 277

    <System.Runtime.Serialization.EnumMember(Value:="278")>
    MinimumPremiumFullterm = 278

    <System.Runtime.Serialization.EnumMember(Value:="279")>
    IsBreakageMarringScratchingOrExposureToLight = 279

    <System.Runtime.Serialization.EnumMember(Value:="280")>
    CoverageCodeCoverageType = 280

    ''' <summary>
    ''' 281 has no member.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="282")>
    IsReplacementCost = 282

    <System.Runtime.Serialization.EnumMember(Value:="283")>
    IsPropertyNormallyCarriedByYou = 283

    <System.Runtime.Serialization.EnumMember(Value:="284")>
    MinimumDeductible = 284

    <System.Runtime.Serialization.EnumMember(Value:="285")>
    MaximumDeductible = 285

    ''' <summary>
    ''' IsInside (286) and IsIndoor (349) are distinct codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="286")>
    IsInside = 286

    ''' <summary>
    ''' 287 has no member.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="288")>
    OverrideDepositPremium = 288

    ''' <summary>
    ''' OverrideDepositReason is 289 and sits between OverrideDepositPremium (288) and
    ''' OverrideComments (290).
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="289")>
    OverrideDepositReason = 289

    <System.Runtime.Serialization.EnumMember(Value:="290")>
    OverrideComments = 290

    ''' <summary>
    ''' 291 to 293 have no members.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="294")>
    EmergencyRemoveDays = 294

    <System.Runtime.Serialization.EnumMember(Value:="295")>
    IsFreezingExclusion = 295

    <System.Runtime.Serialization.EnumMember(Value:="296")>
    IsExplosionRuptureOrBursting = 296

    <System.Runtime.Serialization.EnumMember(Value:="297")>
    IsMechanicalBreakdown = 297

    <System.Runtime.Serialization.EnumMember(Value:="298")>
    IsElectricCurrents = 298

    <System.Runtime.Serialization.EnumMember(Value:="299")>
    VisualOnlyCheckBox = 299

    <System.Runtime.Serialization.EnumMember(Value:="300")>
    IsEmployeeTools = 300

    ''' <summary>
    ''' IsEmployeeTools through IsLoanedToOthersAtYourJobsite form the contiguous run 300 to 305.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="301")>
    IsToolsLeasedOrRented = 301

    <System.Runtime.Serialization.EnumMember(Value:="302")>
    IsScheduleOnFile = 302

    <System.Runtime.Serialization.EnumMember(Value:="303")>
    IsBoomRestriction = 303

    <System.Runtime.Serialization.EnumMember(Value:="304")>
    IsWeightOfLoadExclusion = 304

    <System.Runtime.Serialization.EnumMember(Value:="305")>
    IsLoanedToOthersAtYourJobsite = 305

    ''' <summary>
    ''' NumberOfVehicles (306), OperatingRadius (307), WithinMiles (309) and RadiusType (409) are
    ''' independent codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="306")>
    NumberOfVehicles = 306

    <System.Runtime.Serialization.EnumMember(Value:="307")>
    OperatingRadius = 307

    <System.Runtime.Serialization.EnumMember(Value:="308")>
    IsLoadingUnloading = 308

    <System.Runtime.Serialization.EnumMember(Value:="309")>
    WithinMiles = 309

    <System.Runtime.Serialization.EnumMember(Value:="310")>
    City = 310

    <System.Runtime.Serialization.EnumMember(Value:="311")>
    State = 311

    ''' <summary>
    ''' IsLivestockOrPoultry through IsOther form the contiguous run 312 to 317.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="312")>
    IsLivestockOrPoultry = 312

    <System.Runtime.Serialization.EnumMember(Value:="313")>
    IsLiquor = 313

    <System.Runtime.Serialization.EnumMember(Value:="314")>
    IsTobaccoProducts = 314

    <System.Runtime.Serialization.EnumMember(Value:="315")>
    IsFursOrFurTrimmedGarments = 315

    <System.Runtime.Serialization.EnumMember(Value:="316")>
    IsEggs = 316

    <System.Runtime.Serialization.EnumMember(Value:="317")>
    IsOther = 317

    ''' <summary>
    ''' ShippedFrom and ShippedTo (318, 319) come just before FromShipmentDate and ToShipmentDate
    ''' (320, 321). NumberOfShipments is 358.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="318")>
    ShippedFrom = 318

    <System.Runtime.Serialization.EnumMember(Value:="319")>
    ShippedTo = 319

    <System.Runtime.Serialization.EnumMember(Value:="320")>
    FromShipmentDate = 320

    <System.Runtime.Serialization.EnumMember(Value:="321")>
    ToShipmentDate = 321

    ''' <summary>
    ''' 322 to 330 have no members.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="331")>
    DuplicateRecordsType = 331

    <System.Runtime.Serialization.EnumMember(Value:="332")>
    RateGroup = 332

    <System.Runtime.Serialization.EnumMember(Value:="333")>
    ClassLimit = 333

    <System.Runtime.Serialization.EnumMember(Value:="334")>
    StorageContainerType = 334

    ''' <summary>
    ''' ClassOrHourOfLabel (335) and IssuerOfLabel (336) are adjacent codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="335")>
    ClassOrHourOfLabel = 335

    <System.Runtime.Serialization.EnumMember(Value:="336")>
    IssuerOfLabel = 336

    ''' <summary>
    ''' ManufacturerName (337), SalesManufacturers (146) and
    ''' IsInsuranceAgentOrManufacturerOrWholesaler (338) are separate codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="337")>
    ManufacturerName = 337

    <System.Runtime.Serialization.EnumMember(Value:="338")>
    IsInsuranceAgentOrManufacturerOrWholesaler = 338

    <System.Runtime.Serialization.EnumMember(Value:="339")>
    PermissionToOccupyAfter = 339

    <System.Runtime.Serialization.EnumMember(Value:="340")>
    SerialNumber = 340

    ''' <summary>
    ''' SerialNumber, Model, Year, VIN and Make are 340 to 344, in that order. Code should not
    ''' assume Make comes before Model.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="341")>
    Model = 341

    <System.Runtime.Serialization.EnumMember(Value:="342")>
    Year = 342

    ''' <summary>
    ''' Year is the category code 342. A field value held under this category is not itself a
    ''' member, and casting such a value to this enum generally gives an undefined member.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="343")>
    VIN = 343

    <System.Runtime.Serialization.EnumMember(Value:="344")>
    Make = 344

    <System.Runtime.Serialization.EnumMember(Value:="345")>
    NumberOfCarts = 345

    <System.Runtime.Serialization.EnumMember(Value:="346")>
    NumberOfHoles = 346

    ''' <summary>
    ''' 347 and 348 have no members.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="349")>
    IsIndoor = 349

    ''' <summary>
    ''' 350 has no member.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="351")>
    NumberOfSalesRepresentatives = 351

    <System.Runtime.Serialization.EnumMember(Value:="352")>
    IsCoveredUnderFlood = 352

    ''' <summary>
    ''' The Days members are spread out: EmergencyRemoveDays 294, PeriodOfLossExtensionDays 353,
    ''' InterruptionByCivilAuthorityDays 363 and EndOfCoverageFollowingLossDays 368.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="353")>
    PeriodOfLossExtensionDays = 353

    <System.Runtime.Serialization.EnumMember(Value:="354")>
    EarnedWarehouseCharges = 354

    <System.Runtime.Serialization.EnumMember(Value:="355")>
    IsInventoryShortageEndorsement = 355

    <System.Runtime.Serialization.EnumMember(Value:="356")>
    IsFloodEarthMovementExclusion = 356

    <System.Runtime.Serialization.EnumMember(Value:="357")>
    IsLeakageOfRefrigerantExclusion = 357

    <System.Runtime.Serialization.EnumMember(Value:="358")>
    NumberOfShipments = 358

    <System.Runtime.Serialization.EnumMember(Value:="359")>
    ScheduledCoverageAddress = 359

    ''' <summary>
    ''' CurrentHardware and UpgradeHardware are the adjacent codes 360 and 361.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="360")>
    CurrentHardware = 360

    <System.Runtime.Serialization.EnumMember(Value:="361")>
    UpgradeHardware = 361

    <System.Runtime.Serialization.EnumMember(Value:="362")>
    ExcludeOverheadTransmissionLines = 362

    <System.Runtime.Serialization.EnumMember(Value:="363")>
    InterruptionByCivilAuthorityDays = 363

    <System.Runtime.Serialization.EnumMember(Value:="364")>
    WaitingPeriodHours = 364

    <System.Runtime.Serialization.EnumMember(Value:="365")>
    ExcludeEarthquake = 365

    ''' <summary>
    ''' The digits 500 are part of the identifier WaiveElectricalPowerSupply500FootLimit. The
    ''' member's code is 366.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="366")>
    WaiveElectricalPowerSupply500FootLimit = 366

    <System.Runtime.Serialization.EnumMember(Value:="367")>
    HasProductionEquipmentExclusion = 367

    ''' <summary>
    ''' EndOfCoverageFollowingLossDays (368) and EndOfCoverageFollowingLossHours (369) are a pair.
    ''' WaitingPeriodHours (364) does not belong to it.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="368")>
    EndOfCoverageFollowingLossDays = 368

    <System.Runtime.Serialization.EnumMember(Value:="369")>
    EndOfCoverageFollowingLossHours = 369

    <System.Runtime.Serialization.EnumMember(Value:="370")>
    HasCalendarDatetimeFailureExclusion = 370

    ''' <summary>
    ''' 371 has no member.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="372")>
    ScheduledCoverageClassCode = 372

    ''' <summary>
    ''' ScheduledCoverageClassCode (372), ScheduledCoverageClassDescription (373), [Class] (395) and
    ''' LiquorLiabilityClassCode (400) are four separate codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="373")>
    ScheduledCoverageClassDescription = 373

    <System.Runtime.Serialization.EnumMember(Value:="374")>
    PropertyClassification = 374

    ''' <summary>
    ''' TotalScheduledLocationBuildingLimit (375) and TotalScheduledLimit (249) are different codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="375")>
    TotalScheduledLocationBuildingLimit = 375

    ''' <summary>
    ''' Description3 sits at 403, between IsOverrideNumberOfInspections (402) and
    ''' NumberOfNamedIndividuals (404).
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="376")>
    Description1 = 376

    ''' <summary>
    ''' Description1 and Description2 are 376 and 377, but Description3 is 403. An offset from
    ''' Description1 does not reach it. For example, 376 + 2 = 378, which is OrdinaryPayrollType.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="377")>
    Description2 = 377

    <System.Runtime.Serialization.EnumMember(Value:="378")>
    OrdinaryPayrollType = 378

    ''' <summary>
    ''' WaiverOfSubrogation (379) and Waive100DeductibleCompletedOperations (70) share no numbering.
    ''' The 100 in the second name is only part of the identifier.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="379")>
    WaiverOfSubrogation = 379

    <System.Runtime.Serialization.EnumMember(Value:="380")>
    TenantNumber = 380

    <System.Runtime.Serialization.EnumMember(Value:="381")>
    DoesYardRateApply = 381

    <System.Runtime.Serialization.EnumMember(Value:="382")>
    JobSpecificCertificateOfInsurance = 382

    <System.Runtime.Serialization.EnumMember(Value:="383")>
    SpecialProvisions = 383

    <System.Runtime.Serialization.EnumMember(Value:="384")>
    Receipts = 384

    <System.Runtime.Serialization.EnumMember(Value:="385")>
    TypeOfCustomFarming = 385

    <System.Runtime.Serialization.EnumMember(Value:="386")>
    Payroll = 386

    <System.Runtime.Serialization.EnumMember(Value:="387")>
    Business = 387

    <System.Runtime.Serialization.EnumMember(Value:="388")>
    AmountOfLoan = 388

    <System.Runtime.Serialization.EnumMember(Value:="389")>
    ExtendedPeriodOfIndemnityOption = 389

    ''' <summary>
    ''' NumberOfFamilies (390) and NumberOfFamiliesType (430) are distinct codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="390")>
    NumberOfFamilies = 390

    ''' <summary>
    ''' Zone (391) and EarthquakeZone (431) are separate codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="391")>
    Zone = 391

    <System.Runtime.Serialization.EnumMember(Value:="392")>
    NumberOfDwellings = 392

    <System.Runtime.Serialization.EnumMember(Value:="393")>
    DescriptionInformation = 393

    <System.Runtime.Serialization.EnumMember(Value:="394")>
    RentedToOthers = 394

    ''' <summary>
    ''' The brackets only escape the VB keyword. The member is still named Class, and its code is
    ''' 395.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="395")>
    [Class] = 395

    ''' <summary>
    ''' InsuredIs (396) ends in Is rather than starting with it, so a search for members that begin
    ''' with "Is" misses it.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="396")>
    InsuredIs = 396

    <System.Runtime.Serialization.EnumMember(Value:="397")>
    AppliesToPersonalActivities = 397

    ''' <summary>
    ''' NumberOfInspections (398) and IsOverrideNumberOfInspections (402) are separate codes four
    ''' apart.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="398")>
    NumberOfInspections = 398

    <System.Runtime.Serialization.EnumMember(Value:="399")>
    IsIncludeTheft = 399

    ''' <summary>
    ''' LiquorLiabilityClassCode (400) and IsLiquor (313) are unrelated codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="400")>
    LiquorLiabilityClassCode = 400

    <System.Runtime.Serialization.EnumMember(Value:="401")>
    Exposure = 401

    <System.Runtime.Serialization.EnumMember(Value:="402")>
    IsOverrideNumberOfInspections = 402

    <System.Runtime.Serialization.EnumMember(Value:="403")>
    Description3 = 403

    <System.Runtime.Serialization.EnumMember(Value:="404")>
    NumberOfNamedIndividuals = 404

    <System.Runtime.Serialization.EnumMember(Value:="405")>
    TortType = 405

    ''' <summary>
    ''' HasMedicalExpBenefitsAsSecondary (406), HasExtendedMedicalExpense (407) and
    ''' MedicalPaymentsType (98) are separate codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="406")>
    HasMedicalExpBenefitsAsSecondary = 406

    <System.Runtime.Serialization.EnumMember(Value:="407")>
    HasExtendedMedicalExpense = 407

    <System.Runtime.Serialization.EnumMember(Value:="408")>
    PIPType = 408

    <System.Runtime.Serialization.EnumMember(Value:="409")>
    RadiusType = 409

    ''' <summary>
    ''' PriorGrossReceipts (410) and Receipts (384) are distinct codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="410")>
    PriorGrossReceipts = 410

    <System.Runtime.Serialization.EnumMember(Value:="411")>
    PriorMileage = 411

    <System.Runtime.Serialization.EnumMember(Value:="412")>
    EstimatedMileage = 412

    <System.Runtime.Serialization.EnumMember(Value:="413")>
    IsInsuredWithOtherAuto = 413

    <System.Runtime.Serialization.EnumMember(Value:="414")>
    IsVolunteersAsInsured = 414

    <System.Runtime.Serialization.EnumMember(Value:="415")>
    SpecifiedAutoPremium = 415

    <System.Runtime.Serialization.EnumMember(Value:="416")>
    ComboWithIncreasedLimit = 416

    ''' <summary>
    ''' IsStacked (417) and IsStackedRejected (418) are two codes, not one code with two states.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="417")>
    IsStacked = 417

    <System.Runtime.Serialization.EnumMember(Value:="418")>
    IsStackedRejected = 418

    <System.Runtime.Serialization.EnumMember(Value:="419")>
    IsCoveredByWorkersComp = 419

    <System.Runtime.Serialization.EnumMember(Value:="420")>
    UnderwrittenDate = 420

    ''' <summary>
    ''' NumberOfTemporaryWorkers through NumberOfIndependentContractors form the run 421 to 425,
    ''' with PercentOfWorkers (423) inside it. Not every member of the run is a NumberOf member.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="421")>
    NumberOfTemporaryWorkers = 421

    <System.Runtime.Serialization.EnumMember(Value:="422")>
    NumberOfContractors = 422

    <System.Runtime.Serialization.EnumMember(Value:="423")>
    PercentOfWorkers = 423

    <System.Runtime.Serialization.EnumMember(Value:="424")>
    NumberOfExcludedEmployees = 424

    <System.Runtime.Serialization.EnumMember(Value:="425")>
    NumberOfIndependentContractors = 425

    <System.Runtime.Serialization.EnumMember(Value:="426")>
    IsRefrigeratedBackupSystem = 426

    ''' <summary>
    ''' IsRefrigeratedBackupSystem (426), IsRefrigerationMaintenanceAgreement (208) and
    ''' IsLeakageOfRefrigerantExclusion (357) are unrelated codes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="427")>
    SpeciesType = 427

    ''' <summary>
    ''' SpeciesType (427) and BreedType (428) are adjacent codes. IsLivestockOrPoultry (312) lies
    ''' elsewhere.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="428")>
    BreedType = 428

    <System.Runtime.Serialization.EnumMember(Value:="429")>
    IsPermittedIncidentalOccupancy = 429

    <System.Runtime.Serialization.EnumMember(Value:="430")>
    NumberOfFamiliesType = 430

    <System.Runtime.Serialization.EnumMember(Value:="431")>
    EarthquakeZone = 431

    ''' <summary>
    ''' IsOrganization (432) and IsPersonPartner (433) are separate codes from NumberOfPartners
    ''' (86).
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="432")>
    IsOrganization = 432

    <System.Runtime.Serialization.EnumMember(Value:="433")>
    IsPersonPartner = 433

    <System.Runtime.Serialization.EnumMember(Value:="434")>
    IsForeignObjects = 434

    ''' <summary>
    ''' The Id in RelationshipTypeId is only part of the name. The member's value is the fixed code
    ''' 435, as for every other member.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="435")>
    RelationshipTypeId = 435

    ''' <summary>
    ''' This is the highest code in the list. Members are kept in ascending numeric order, so a new
    ''' code goes where its number falls, with its Value string set to the same number.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember(Value:="436")>
    TerritoryExposure = 436

End Enum

End Namespace
