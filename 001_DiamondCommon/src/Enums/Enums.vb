Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums

    ''' <summary>
    ''' Each EnumMember value is the text that goes on the wire for that member. Renaming a member
    ''' leaves the service contract as it is. Changing a number or its Value string breaks any
    ''' caller that stores or sends the old one. No member has the value 0, so a field left at its
    ''' default holds no contract value and must be set before it is sent.
    ''' </summary>
    <DataContract(Name:="BankAccountUse"),
    Serializable>
    Public Enum BankAccountUse
        <EnumMember(Value:="1")>
        AgencyCommission = 1
        <EnumMember(Value:="2")>
        Claims = 2
        <EnumMember(Value:="3")>
        ReturnPremium = 3
        ''' <summary>
        ''' EFT (4) and EFTAgencyCommissions (11) are separate codes. A test for one does not match
        ''' the other.
        ''' </summary>
        <EnumMember(Value:="4")>
        EFT = 4
        ''' <summary>
        ''' The manual variants are separate codes from their plain counterparts. A check for Claims
        ''' (2) alone misses ClaimsManual (5), ClaimsDraft (9) and ClaimsDraftManual (8). The same
        ''' applies to AgencyCommission (1) and AgencyCommissionManual (7), and to ReturnPremium (3)
        ''' and ReturnPremiumManual (6).
        ''' </summary>
        <EnumMember(Value:="5")>
        ClaimsManual = 5
        <EnumMember(Value:="6")>
        ReturnPremiumManual = 6
        <EnumMember(Value:="7")>
        AgencyCommissionManual = 7
        <EnumMember(Value:="8")>
        ClaimsDraftManual = 8
        <EnumMember(Value:="9")>
        ClaimsDraft = 9
        <EnumMember(Value:="10")>
        Municipal = 10
        <EnumMember(Value:="11")>
        EFTAgencyCommissions = 11
    End Enum
    ''' <summary>
    ''' Enumerates the db values for the BaseCoverageCode
    ''' </summary>
    <DataContract(Name:="BaseCoverageCodeID"),
    Serializable>
    Public Enum BaseCoverageCodeID
        ''' <summary>
        ''' N_A (0) is what an unset field of this type holds. Apart from 0 and 289, every code here
        ''' lies between 10001 and 11289. Codes must stay unique. The list is not in numeric order,
        ''' so search the whole enum before taking a new number. For example, 11280 to 11289 are
        ''' spread over several places below.
        ''' </summary>
        <EnumMember(Value:="0")>
        N_A = 0

        ''' Reference to Base.Template.Coverage.tblBaseCoverageCode
        <EnumMember(Value:="10001")>
        Bodily_Injury = 10001
        <EnumMember(Value:="10002")>
        Combined_Single_Limit = 10002
        <EnumMember(Value:="10003")>
        Comprehensive = 10003
        <EnumMember(Value:="10004")>
        Property_Damage_Single_Limit = 10004
        <EnumMember(Value:="10005")>
        Collision = 10005
        <EnumMember(Value:="10006")>
        Medical_Payments = 10006
        <EnumMember(Value:="10007")>
        Uninsured_Combined_Single_Limit = 10007
        <EnumMember(Value:="10008")>
        Uninsured_Motorist = 10008
        <EnumMember(Value:="10009")>
        Uninsured_Motorist_Property_Damage = 10009
        <EnumMember(Value:="10010")>
        WorkLoss_Benefits_CSL = 10010
        <EnumMember(Value:="10011")>
        Covered_Property = 10011
        <EnumMember(Value:="10012")>
        GAP_Coverage = 10012
        <EnumMember(Value:="10013")>
        Towing_Labor = 10013
        <EnumMember(Value:="10014")>
        Rental_Reimbursement = 10014
        <EnumMember(Value:="10015")>
        Sound_Receiving_Transmitting = 10015
        <EnumMember(Value:="10016")>
        Tapes_Records = 10016
        ''' <summary>
        ''' This is declared out of numeric order among the 100xx codes. Position has no effect;
        ''' only the number and its Value string count.
        ''' </summary>
        <EnumMember(Value:="11252")>
        InlandFarm_Cotton_Picker_Harvester = 11252
        ''' <summary>
        ''' The 10xxx codes are not contiguous. 10057 follows 10016 here and 10294 comes next, so a
        ''' gap does not mean a number is free.
        ''' </summary>
        <EnumMember(Value:="10057")>
        Audio_Visual_Equipment = 10057
        <EnumMember(Value:="289")>
        Medical_Expense = 289

        ''' <summary>
        ''' These are distinct from Uninsured_Motorist (10008) and from the 11209 UMUIMCSL code. A
        ''' check for one uninsured motorist code does not cover the others.
        ''' </summary>
        <EnumMember(Value:="10294")>
        Uninsured_Motorist_Bodily_Injury = 10294
        <EnumMember(Value:="10295")>
        Underinsured_Motorist_Bodily_Injury = 10295
        ''' <summary>
        ''' Covers things used to carry on business or commerce. Ex: trucks, tractors and trailers
        ''' Let the system assign to a structure: Sub_line 110,111,112
        ''' </summary>
        <EnumMember(Value:="10342")>
        BasicCoverage = 10342

        ''' <summary>
        ''' Covers the excess amount over underlying coverage when the amount of damage exceeds the underlying 
        ''' limits i.e. Amount of damage from an accident is more than the amount of liability coverage under the auto coverage. 
        ''' </summary>
        <EnumMember(Value:="10343")>
        ExcessUninsuredMotorist = 10343

        '''  The Watercraft coverage limits the insurer‟s liability, per occurrence, to the limits 
        '''  shown in the declarations. This limit applies regardless of the number of 
        '''  insureds, claims, claimants, watercraft or premiums shown or implied in the declarations.

        ''' <summary>
        ''' Liability coverage
        ''' </summary>
        <EnumMember(Value:="11000")>
        WatercraftClassIILiability = 11000

        ''' <summary>
        ''' Class I Deductible - Applies to Incidental and Private Passenger
        ''' </summary>
        <EnumMember(Value:="11001")>
        WatercraftDeductibleClassI = 11001

        ''' <summary>
        ''' Class II Dedcutible - Applies to Commercial
        ''' </summary>
        <EnumMember(Value:="11002")>
        WatercraftDeductibleClassII = 11002

        ''' <summary>
        ''' Ice Condition Premium Adjustment
        ''' </summary>
        <EnumMember(Value:="11003")>
        WatercraftIceCoverage = 11003

        ''' <summary>
        ''' Agreed Value Option
        ''' </summary>
        <EnumMember(Value:="11004")>
        WatercraftIncreasedAccessoriesCoverage = 11004

        <EnumMember(Value:="11005")>
        WatercraftIncreasedLimitPersonalProperty = 11005

        <EnumMember(Value:="11006")>
        WatercraftMedicalPayments = 11006

        <EnumMember(Value:="11007")>
        WatercraftTotalPhysicalDamage = 11007

        <EnumMember(Value:="11008")>
        WatercraftTowingLabor = 11008

        ''' <summary>
        ''' Must follow Watercraft‟s Class I Deductible
        ''' </summary>
        <EnumMember(Value:="11009")>
        WatercraftUnattachedMotorDeductibleClassI = 11009

        ''' <summary>
        ''' Must follow Watercraft's Class II Deductible
        ''' </summary>
        <EnumMember(Value:="11010")>
        WatercraftUnattachedMotorTotalPhysicalDamage = 11010

        ''' <summary>
        ''' Liability Coverage
        ''' </summary>
        <EnumMember(Value:="11011")>
        WatercraftUninsuredWatercraftCoverage = 11011
        ''' <summary>
        ''' Liability Coverage Rate manually by employee
        ''' </summary>
        <EnumMember(Value:="11012")>
        WatercraftLiability = 11012

        ''' <summary>
        ''' Farm Fire Legal Liability covers the legal liability of an insured for damages that 
        ''' may result from fire to someone else’s property that is damaged by a fire caused by
        ''' the insured such as damage to the local hardware store or to a neighbor's home.
        ''' </summary>
        <EnumMember(Value:="11016")>
        FarmFireLegalLiability = 11016
        ''' <summary>
        ''' EmployersLiability
        ''' </summary>
        <EnumMember(Value:="11018")>
        FarmVEmployersLiability = 11018

        <EnumMember(Value:="11024")>
        OccurenceLiability = 11024

        ''' <summary>
        ''' Covers medical expenses incurred with nonemployees in the 
        ''' event of injury while on or away from the farm property. 
        ''' </summary>
        <EnumMember(Value:="11025")>
        FarmMMedicalPayments = 11025

        ''' <summary>
        ''' The deductible that applies to farm mine subsidence and farm earthquake
        ''' </summary>
        <EnumMember(Value:="11027")>
        FarmFGDeductible = 11027

        ''' <summary>
        ''' Rate manually by employee and is only availible for specific product sheets: ie KSD660
        ''' </summary>
        <EnumMember(Value:="11028")>
        LocationADwelling = 11028
        ''' <summary>
        ''' Rate manually by employee and is only available for specific product sheets: ie KSD660
        ''' </summary>
        <EnumMember(Value:="11280")>
        LocationADwellingCondo = 11280

        ''' <summary>
        ''' Rate manually by employee and is only availible for specific product sheets: ie KSD660
        ''' </summary>
        <EnumMember(Value:="11029")>
        LocationBOtherStructures = 11029

        ''' <summary>
        ''' Rate manually by employee and is only availible for specific product sheets: ie KSD660
        ''' </summary>
        <EnumMember(Value:="11030")>
        LocationCPersonalProperty = 11030

        ''' <summary>
        ''' Rate manually by employee and is only availible for specific product sheets: ie KSD660
        ''' </summary>
        <EnumMember(Value:="11031")>
        LocationDLossofUse = 11031

        ''' <summary>
        ''' Rate manually by employee and is only availible for specific product sheets: ie KSD660 and KSD665
        ''' </summary>
        <EnumMember(Value:="11032")>
        LocationABCDDeductible = 11032

        <EnumMember(Value:="11033")>
        FarmMineSubsidence = 11033
        ''' <summary>
        ''' Rate manually by employee and is only availible for specific product sheets: ie KSD660
        ''' </summary>
        <EnumMember(Value:="11034")>
        LocationEBarnsAndBuildings = 11034
        ''' <summary>
        ''' Rate manually by employee and is only availible for specific product sheets: ie KSD660
        ''' </summary>
        <EnumMember(Value:="11038")>
        FarmGUnscheduledFarmPersonalProperty = 11038
        ''' <summary>
        ''' 11283 to 11287 are declared ahead of 11045. Numeric order and declaration order differ
        ''' in this block.
        ''' </summary>
        <EnumMember(Value:="11283")>
        StopGapCoverage = 11283
        <EnumMember(Value:="11284")>
        FarmCustomFeedingSwine = 11284
        <EnumMember(Value:="11285")>
        FarmCustomFeedingCattle = 11285
        <EnumMember(Value:="11286")>
        FarmCustomFeedingPoultry = 11286
        <EnumMember(Value:="11287")>
        FarmCustomFeedingEquine = 11287
        ''' <summary>
        ''' The F and G forms come in pairs with separate codes: 11045 and 11046 for ice, snow and
        ''' sleet, and 11047 and 11048 for earthquake.
        ''' </summary>
        <EnumMember(Value:="11045")>
        FarmFWeightofIceSnowandSleet = 11045
        <EnumMember(Value:="11046")>
        FarmGWeightofIceSnowandSleet = 11046
        <EnumMember(Value:="11047")>
        FarmFEarthquake = 11047
        <EnumMember(Value:="11048")>
        FarmGEarthquake = 11048

        ''' <summary>
        ''' "Rate manually" used for Peak Season coverage
        ''' </summary>
        <EnumMember(Value:="11054")>
        FarmPeakSeason = 11054

        <EnumMember(Value:="11083")>
        RVWWatercraftProperty = 11083

        <EnumMember(Value:="11084")>
        RVWWatercraftLiability = 11084

        ''' <summary>
        '''  "Elective" coverage for Location 1
        ''' </summary>
        <EnumMember(Value:="11121")>
        FarmPersonalAndAdvertisingInjury = 11121

        ''' <summary>
        ''' DEF appro coverage property
        ''' </summary>
        <EnumMember(Value:="11152")>
        RVWRvProperty = 11152
        ''' <summary>
        ''' DEF appro coverage liability
        ''' </summary>
        <EnumMember(Value:="11153")>
        RVWRvLiability = 11153
        ''' <summary>
        ''' Rate by premium deficit
        ''' </summary>
        <EnumMember(Value:="11154")>
        MinimumPremiumAdjustment = 11154
        ''' <summary>
        ''' The location and barn forms are separate codes. Solid fuel is 11155 for a location and
        ''' 11157 for a barn. Vacancy is 11156 for a location and 11158 for a barn.
        ''' </summary>
        <EnumMember(Value:="11155")>
        LocationSolidFuelBurningUnits = 11155
        <EnumMember(Value:="11156")>
        LocationAmendmentOfVacancyOrUnoccupancy = 11156
        <EnumMember(Value:="11157")>
        Barn_Solid_Fuel_Burning_Units = 11157
        <EnumMember(Value:="11158")>
        Barn_Amendment_of_Vacancy_or_Unoccupancy = 11158
        <EnumMember(Value:="11159")>
        UnscheduledFarmMachineryBlanketLimit = 11159
        <EnumMember(Value:="11160")>
        ScheduledFarmMachinery = 11160
        <EnumMember(Value:="11161")>
        UnlistedFarmMachinery = 11161
        ''' <summary>
        ''' 11270 to 11275 sit between 11161 and 11167 in the listing, out of numeric order.
        ''' </summary>
        <EnumMember(Value:="11270")>
        UnscheduledLivestockBlanketLimit = 11270
        <EnumMember(Value:="11271")>
        ScheduledLivestock = 11271
        <EnumMember(Value:="11272")>
        SuffocationOfLivestock = 11272
        <EnumMember(Value:="11273")>
        AdditionalPerils_LivestockIncludingSheep = 11273
        <EnumMember(Value:="11274")>
        AdditionalPerils_LivestockExcludingSheep = 11274
        <EnumMember(Value:="11275")>
        WinterPerils = 11275
        <EnumMember(Value:="11167")>
        LocationELossOfRents = 11167
        ''' <summary>
        ''' This exists for both location A and location E
        ''' </summary>
        <EnumMember(Value:="11170")>
        FarmLocationWoodRoofRCSettlementTermsSurcharge = 11170
        ''' <summary>
        ''' This exists for both location A and location E
        ''' </summary>
        <EnumMember(Value:="11172")>
        WindstormHailDeductible = 11172
        ''' <summary>
        ''' Policy Deductibles for Wind_Hail_DTN
        ''' </summary>
        <EnumMember(Value:="11178")>
        Policy_Wind_Hail_Deductible = 11178
        ''' <summary>
        ''' Risk_Deductibles Deductibles for Wind_Hail_DTN
        ''' </summary>
        <EnumMember(Value:="11179")>
        CovE_Wind_Hail_Deductible = 11179
        ''' <summary>
        ''' This is a different code from FarmVEmployersLiability (11018). The two are not
        ''' interchangeable.
        ''' </summary>
        <EnumMember(Value:="11180")>
        EmployersLiability = 11180
        <EnumMember(Value:="11188")>
        SelfInsuredRetention = 11188
        <EnumMember(Value:="11189")>
        MobileHomeTheftDeductible = 11189
        ''' <summary>
        ''' Actual cash value (11190) and replacement cost (11191) are two codes for the same
        ''' equipment. Handle both where either applies.
        ''' </summary>
        <EnumMember(Value:="11190")>
        IrrigationEquipmentOpenPerilsActualCashValue = 11190
        <EnumMember(Value:="11191")>
        IrrigationEquipmentOpenPerilsReplacementCost = 11191
        <EnumMember(Value:="11192")>
        HomeDeductible = 11192
        <EnumMember(Value:="11193")>
        FarmLossOfIncome = 11193
        <EnumMember(Value:="11194")>
        LocationEBarnsAndBuildingsHouseholdContents = 11194
        <EnumMember(Value:="11195")>
        AggregateLiability = 11195
        <EnumMember(Value:="11196")>
        FarmAllStar = 11196
        <EnumMember(Value:="11197")>
        FarmExtender = 11197

        ''' <summary>
        ''' Required in order to rate peak season coverage in QQ
        ''' </summary>
        <EnumMember(Value:="11198")>
        CoverageGPeakSeason = 11198
        <EnumMember(Value:="11199")>
        EquipmentBreakdown = 11199

        ''' <summary>
        ''' Percent of loss the insurer will pay if a structure becomes vacant or unoccupied only
        ''' when a vacancy permit has been issued
        ''' </summary>
        <EnumMember(Value:="11200")>
        VacancyOrUnoccupancyWithVacancyPermit = 11200

        ''' <summary>
        ''' Coverage for earthquake damage to scheduled personal
        ''' property regardless of whether the property is located
        ''' within noted buildings or structure.
        ''' </summary>
        <EnumMember(Value:="11201")>
        ScheduledPersonalPropertyEarthquake = 11201

        ''' <summary>
        ''' Coverage for earthquake damage to unscheduled personal
        ''' property regardless of whether the property is located
        ''' within noted buildings or structure.
        ''' </summary>
        <EnumMember(Value:="11202")>
        UnscheduledPersonalPropertyEarthquake = 11202

        <EnumMember(Value:="11203")>
        TenantsFireLiability = 11203
        <EnumMember(Value:="11204")>
        PropertyDeductible = 11204
        ''' <summary>
        ''' 11281 is declared next to PropertyDeductible (11204) but is its own code. It sits out of
        ''' numeric order between 11204 and 11205.
        ''' </summary>
        <EnumMember(Value:="11281")>
        LocationPropertyDeductible = 11281
        <EnumMember(Value:="11205")>
        LiabilityPropertyDamageDeductible = 11205
        ''' <summary>
        ''' Any creator directive with Question_Coverage.Covered_Coverage_Code = 360
        ''' Any question with Question_Coverage.Covered_Coverage_Code = 360
        ''' </summary>
        <EnumMember(Value:="11206")>
        LocationDynamicCoverages = 11206
        ''' <summary>
        ''' Any creator directive with Question_Coverage.Covered_Coverage_Code = 357
        ''' Any question with Question_Coverage.Covered_Coverage_Code = 357
        ''' </summary>
        <EnumMember(Value:="11207")>
        PolicyDynamicCoverages = 11207

        <EnumMember(Value:="11208")>
        ProductsOrCompletedOperationsAggregate = 11208
        ''' <summary>
        ''' This is distinct from Uninsured_Combined_Single_Limit (10007).
        ''' </summary>
        <EnumMember(Value:="11209")>
        UMUIMCSL = 11209

        ''' <summary>
        ''' Deductible amount that applies to Liability Premises Operations coverage.
        ''' </summary>
        <EnumMember(Value:="11210")>
        DeductiblePremisesOperations = 11210
        ''' <summary>
        ''' Deductible amount that applies to Liability Products and Completed Operations coverage.
        ''' </summary>
        <EnumMember(Value:="11211")>
        DeductibleCompletedOperations = 11211
        ''' <summary>
        ''' This should be no subline as subline can not be 0 (000).
        ''' </summary>
        <EnumMember(Value:="11212")>
        Subline334 = 11212
        ''' <summary>
        ''' This should be no subline as subline can not be 0 (000).
        ''' </summary>
        <EnumMember(Value:="11213")>
        Subline335 = 11213
        ''' <summary>
        ''' This should be no subline as subline can not be 0 (000).
        ''' </summary>
        <EnumMember(Value:="11214")>
        Subline336 = 11214

        <EnumMember(Value:="11215")>
        GeneralAggregate = 11215

        ''' <summary>
        ''' This is a different code from FarmPersonalAndAdvertisingInjury (11121).
        ''' </summary>
        <EnumMember(Value:="11216")>
        PersonalAndAdvertisingInjury = 11216
        <EnumMember(Value:="11217")>
        DamageToPremisesRented = 11217
        ''' <summary>
        ''' This is the barn counterpart of FarmLocationWoodRoofRCSettlementTermsSurcharge (11170),
        ''' with its own code.
        ''' </summary>
        <EnumMember(Value:="11218")>
        Barn_Wood_Roof_RC_Settlement_Terms_Surcharge = 11218
        ''' <summary>
        ''' The policy-level charges 11219 to 11222 run in the order state, county, municipal,
        ''' processing fee. The risk-level charges 11223 to 11226 repeat that order, each four above
        ''' its policy-level match, e.g. PolicyCountyTax 11220 and RiskCountyTax 11224. Nothing here
        ''' enforces that spacing.
        ''' </summary>
        <EnumMember(Value:="11219")>
        PolicyStateTax = 11219
        <EnumMember(Value:="11220")>
        PolicyCountyTax = 11220
        <EnumMember(Value:="11221")>
        PolicyMunicipalTax = 11221
        <EnumMember(Value:="11222")>
        PolicyProcessingFee = 11222
        <EnumMember(Value:="11223")>
        RiskStateTax = 11223
        <EnumMember(Value:="11224")>
        RiskCountyTax = 11224
        <EnumMember(Value:="11225")>
        RiskMunicipalTax = 11225
        <EnumMember(Value:="11226")>
        RiskProcessingFee = 11226
        <EnumMember(Value:="11227")>
        PremisesAndOperationsOccurrenceLimit = 11227
        <EnumMember(Value:="11228")>
        ProductsAndCompletedWorkOccurrenceLimit = 11228

        <EnumMember(Value:="11229")>
        HurricaneDeductible = 11229
        ''' <summary>
        ''' This is a separate code from PolicyMunicipalTax (11221) and RiskMunicipalTax (11225).
        ''' </summary>
        <EnumMember(Value:="11230")>
        MunicipalTaxSummary = 11230

        ''' <summary>
        ''' The DriveOtherCar codes run from 11231 to 11236, then skip to 11239 for personal injury
        ''' protection. 11237 and 11238 belong to other coverages.
        ''' </summary>
        <EnumMember(Value:="11231")>
        DriveOtherCarLiability = 11231
        <EnumMember(Value:="11232")>
        DriveOtherCarMedicalPayments = 11232
        <EnumMember(Value:="11233")>
        DriveOtherCarUninsuredMotorist = 11233
        <EnumMember(Value:="11234")>
        DriveOtherCarUnderinsuredMotorist = 11234
        <EnumMember(Value:="11235")>
        DriveOtherCarComprehensive = 11235
        <EnumMember(Value:="11236")>
        DriveOtherCarCollision = 11236
        <EnumMember(Value:="11237")>
        NamedDriverCollision = 11237

        <EnumMember(Value:="11238")>
        LocationEAdditionalLivingCost = 11238
        <EnumMember(Value:="11239")>
        DriveOtherCarPersonalInjuryProtection = 11239

        ''' <summary>
        ''' The dwelling codes 11240 to 11244 are separate from the location codes 11028 to 11031
        ''' and LocationEAdditionalLivingCost (11238). A check on one set does not match the other.
        ''' </summary>
        <EnumMember(Value:="11240")>
        DwellingADwelling = 11240
        <EnumMember(Value:="11241")>
        DwellingBOtherStructures = 11241
        <EnumMember(Value:="11242")>
        DwellingCPersonalProperty = 11242
        <EnumMember(Value:="11243")>
        DwellingDLossofUse = 11243
        <EnumMember(Value:="11244")>
        DwellingEAdditionalLivingCost = 11244
        <EnumMember(Value:="11245")>
        Agricultural_Produce_Trailer_Liability = 11245
        <EnumMember(Value:="11246")>
        Rental_Reimbursement_Other_Than_Collision = 11246
        <EnumMember(Value:="11247")>
        Rental_Reimbursement_Collision = 11247
        <EnumMember(Value:="11248")>
        GAP_Other_Than_Collision = 11248
        <EnumMember(Value:="11249")>
        GAP_Collision = 11249
        <EnumMember(Value:="11250")>
        MobileHome_Contents = 11250
        <EnumMember(Value:="11251")>
        Comprehensive_Only = 11251
        <EnumMember(Value:="11253")>
        UnderlyingPolicy = 11253
        <EnumMember(Value:="11254")>
        FarmContractGrowersCare = 11254
        <EnumMember(Value:="11255")>
        FarmExclusionProductsCompletedWork = 11255
        <EnumMember(Value:="11266")>
        CDW = 11266
        ''' <summary>
        ''' The CDW and collision variants (11267, 11268) are distinct from
        ''' Uninsured_Motorist_Property_Damage (10009).
        ''' </summary>
        <EnumMember(Value:="11267")>
        Uninsured_Motorist_Property_Damage_With_CDW = 11267
        <EnumMember(Value:="11268")>
        UMPDwithColl = 11268
        <EnumMember(Value:="11269")>
        PolicyInfoMillionCoverages = 11269
        ''' <summary>
        ''' Rate manually by employee and is only availible for specific product sheets: ie KSD660
        ''' </summary>
        <EnumMember(Value:="11276")>
        Location_A_Deductible = 11276
        ''' <summary>
        ''' Rate manually by employee and is only availible for specific product sheets: ie KSD660
        ''' </summary>
        <EnumMember(Value:="11277")>
        Location_C_Deductible = 11277
        ''' <summary>
        ''' Rate manually by employee and is only availible for specific product sheets: ie KSD660
        ''' </summary>
        <EnumMember(Value:="11278")>
        Location_E_Deductible = 11278
        <EnumMember(Value:="11279")>
        Building_Code_Upgrade = 11279
        <EnumMember(Value:="11282")>
        ProductsCompletedOperationsHazardExclusion = 11282
        ''' <summary>
        ''' Building (11288) and BusinessPersonalProperty (11289) are the highest codes in this
        ''' enum. They are unrelated to the members of BlanketTypes that share similar names.
        ''' </summary>
        <EnumMember(Value:="11288")>
        Building = 11288
        <EnumMember(Value:="11289")>
        BusinessPersonalProperty = 11289
    End Enum

    ''' <summary>
    ''' Provides a checklist of reasons why the current transaction was performed.
    ''' </summary>
    <DataContract(Name:="BaseTransReason"),
    Serializable>
    Public Enum BaseTransReason
        ''' <summary>
        ''' The Description text is the display label and the EnumMember value is the wire form. The
        ''' two are independent, so editing a label does not change the contract. NotAssigned (0) is
        ''' the value of an unset field.
        ''' </summary>
        <Description("")>
        <EnumMember(Value:="0")>
        NotAssigned = 0
        ''' <summary>
        ''' NewBusiness (2) is declared before NonPayCancel (1). Enum.GetValues returns members
        ''' sorted by value, so a list built from it shows NonPayCancel first.
        ''' </summary>
        <EnumMember(Value:="2")>
        <Description("New Business")>
        NewBusiness = 2
        <EnumMember(Value:="1")>
        <Description("Non-Pay Cancel")>
        NonPayCancel = 1
        <EnumMember(Value:="3")>
        <Description("Renewal")>
        Renewal = 3
        <EnumMember(Value:="4")>
        <Description("Short Rate Cancel")>
        ShortRateCancel = 4
        <EnumMember(Value:="5")>
        <Description("Deny")>
        Deny = 5
        <EnumMember(Value:="6")>
        <Description("Auto Non-Renewal")>
        AutoNonRenewal = 6
        <EnumMember(Value:="7")>
        <Description("Record Only")>
        RecordOnly = 7
        <EnumMember(Value:="8")>
        <Description("Renewal Offer")>
        RenewalOffer = 8
        <EnumMember(Value:="9")>
        <Description("Renewal Offer Not Accepted")>
        RenewalOfferNotAccepted = 9
        <EnumMember(Value:="10")>
        <Description("Non-Renew Renewal Offer")>
        NonRenewRenewalOffer = 10
        <EnumMember(Value:="11")>
        <Description("Auto Renewal Due To Cancel")>
        AutoRenewalDueToCancel = 11
        <EnumMember(Value:="12")>
        <Description("Binder Cancellation")>
        BinderCancellation = 12
        ''' <summary>
        ''' The ABT reasons take 13 to 17, then 40 and 47. Code that groups them by number range
        ''' misses the later ones.
        ''' </summary>
        <EnumMember(Value:="13")>
        <Description("ABT Cancel-Rewrite")>
        ABTCancelRewrite = 13
        <EnumMember(Value:="14")>
        <Description("ABT Rewrite")>
        ABTRewrite = 14
        <EnumMember(Value:="15")>
        <Description("ABT Renewal")>
        ABTRenewal = 15
        <EnumMember(Value:="16")>
        <Description("ABT Reinstatement")>
        ABTReinstatement = 16
        <EnumMember(Value:="17")>
        <Description("ABT Cancel")>
        ABTCancel = 17
        ''' <summary>
        ''' Non-pay flat cancel has two codes. 18 is the general one and 45 is for new business; a
        ''' check on one does not match the other.
        ''' </summary>
        <EnumMember(Value:="18")>
        <Description("Non-Pay Flat Cancel")>
        NonPayFlatCancel = 18
        <EnumMember(Value:="19")>
        <Description("Policy Expired")>
        PolicyExpired = 19
        <EnumMember(Value:="20")>
        <Description("Non-Taken Renewal")>
        NonTakenRenewal = 20
        <EnumMember(Value:="21")>
        <Description("Reinstate With Lapse")>
        ReinstateWithLapse = 21
        <EnumMember(Value:="22")>
        <Description("Rewrite Automatic Tiering")>
        RewriteAutomaticTiering = 22
        <EnumMember(Value:="23")>
        <Description("Cancel-Rewrite Automatic Tiering")>
        CancelRewriteAutomaticTiering = 23
        <EnumMember(Value:="24")>
        <Description("Late Payment of Premium")>
        LatePaymentofPremium = 24
        <EnumMember(Value:="25")>
        <Description("Late Payment of Premium in Term")>
        LatePaymentofPremiumInTerm = 25
        <EnumMember(Value:="26")>
        <Description("Reinstatement of Non-Renewal")>
        ReinstatementOfNonRenewal = 26
        <EnumMember(Value:="27")>
        <Description("Rewrite With Lapse")>
        RewriteWithLapse = 27
        <EnumMember(Value:="28")>
        <Description("Cancel-Rewrite With Lapse")>
        CancelRewriteWithLapse = 28
        <EnumMember(Value:="29")>
        <Description("Automatic Renewal Underwriting")>
        AutomaticRenewalUnderwriting = 29
        <EnumMember(Value:="30")>
        <Description("New Business as Renewal")>
        NewBusinessAsRenewal = 30
        <EnumMember(Value:="31")>
        <Description("Cancel-Rewrite as Renewal")>
        CancelRewriteAsRenewal = 31
        <EnumMember(Value:="32")>
        <Description("Experience Modification Factor Applied")>
        ExperienceModificationFactorApplied = 32
        <EnumMember(Value:="33")>
        <Description("Rate Status Update")>
        RateStatusUpdate = 33
        <EnumMember(Value:="34")>
        <Description("Premium Audit")>
        PremiumAudit = 34
        <EnumMember(Value:="35")>
        <Description("Revised Audit")>
        RevisedAudit = 35
        <EnumMember(Value:="36")>
        <Description("Reversed Audit")>
        ReversedAudit = 36
        <EnumMember(Value:="37")>
        <Description("Reinstated Audit")>
        ReinstatedAudit = 37
        <EnumMember(Value:="38")>
        <Description("Package Part Cancellation")>
        PackagePartCancellation = 38
        <EnumMember(Value:="39")>
        <Description("Apply EARS Violations")>
        ApplyEARSViolations = 39
        <EnumMember(Value:="40")>
        <Description("ABT Reapplied")>
        ABTReapplied = 40
        <EnumMember(Value:="41")>
        <Description("Renewal Offer for Renewal Underwriting")>
        RenewalOfferForRenewalUnderwriting = 41
        <EnumMember(Value:="42")>
        <Description("Renewal Underwriting for Endorsement")>
        RenewalUnderwritingForEndorsement = 42
        <EnumMember(Value:="43")>
        <Description("Rewrite Renewal ProRata")>
        RewriteRenewalProRata = 43
        <EnumMember(Value:="44")>
        <Description("Cancellation Correction")>
        CancellationCorrection = 44
        <EnumMember(Value:="45")>
        <Description("Non-Payment New Business Flat Cancel")>
        NonPaymentNewBusinessFlatCancel = 45
        <EnumMember(Value:="46")>
        <Description("Cancel-Rewrite New Policyholder")>
        CancelRewriteNewPolicyholder = 46
        <EnumMember(Value:="47")>
        <Description("Midterm ABT")>
        MidtermAbt = 47
        <EnumMember(Value:="48")>
        <Description("Reissued Renewal Offer")>
        ReissuedRenewalOffer = 48
        <EnumMember(Value:="49")>
        <Description("Cancel-Rewrite with the Same Policy Number")>
        CancelRewriteWithSamePolicyNumber = 49
        ''' <summary>
        ''' Values 0 to 50 are used without gaps. Reusing a number would make stored transactions
        ''' read as a different reason.
        ''' </summary>
        <EnumMember(Value:="50")>
        <Description("Deny Quote Purge")>
        DenyQuotePurge = 50
    End Enum

    ''' <summary>
    ''' Indicates coverage being rated manually as a blanket.
    ''' If None is specified then blanket rating does not occur.
    ''' </summary>
    <DataContract(Name:="BlanketRatingOptionType"),
    Serializable>
    Public Enum BlanketRatingOptionType
        ''' <summary>
        ''' All personal property coverages of the risk ar rated as a combined
        ''' blanket coverage "rates manually".
        ''' </summary>
        <EnumMember(Value:="1")>
        RateAllPersonalPropertyCoveragesAsACombinedBlanketRate = 1
        ''' <summary>
        ''' All building coverages of the risk are rated as a single
        ''' blanket coverage "rates manually".
        ''' </summary>
        <EnumMember(Value:="2")>
        RateAllBuildingsAsASingleBlanketCoverage = 2
        ''' <summary>
        ''' All personal property coverages of the risk are rated as a
        ''' single blanket coverage "rates manually".
        ''' </summary>
        <EnumMember(Value:="3")>
        RateAllPersonalPropertyAsASingleBlanketCoverage = 3
        ''' <summary>
        ''' All building coverages of the risk are rated as a single
        ''' blanket coverage "rates manually" and all personal
        ''' property coverages of the risk are rated as a single
        ''' blanket coverage "rates manually".
        ''' </summary>
        <EnumMember(Value:="4")>
        RateAllBuildingsAsASingleBlanketCoverageAndAllPersonalPropertyAsASingleBlanketCoverage = 4
    End Enum

    ''' <summary>
    ''' Provides the type of property being blanketed when BlanketRatingOptionType is sent.
    ''' </summary>
    <DataContract(Name:="BlanketType"),
    FlagsAttribute(),
    Serializable>
    Public Enum BlanketTypes
        ''' <summary>
        ''' Personal property only.
        ''' </summary>
        <EnumMember(Value:="1")>
        PersonalProperty = 1
        ''' <summary>
        ''' Building property only.
        ''' </summary>
        <EnumMember(Value:="2")>
        Building = 2
        ''' <summary>
        ''' Combined buildings and personal property.
        ''' </summary>
        <EnumMember(Value:="3")>
        CombinedBuildingAndPersonalProperty = 3
        ''' <summary>
        ''' Business Income
        ''' </summary>
        <EnumMember(Value:="4")>
        BusinessIncome = 4
    End Enum
    ''' <summary>
    ''' Used to determine the group of coverages that will get associated.
    ''' </summary>
    <DataContract(Name:="CLUECategoryType"),
    Serializable>
    Public Enum CLUECategoryType
        ''' <summary>
        ''' No member has the value 0, so a field left at its default holds no contract value. Set a
        ''' category before sending.
        ''' </summary>
        <EnumMember(Value:="1")>
        PersonalAuto = 1
        <EnumMember(Value:="2")>
        PersonalProperty = 2
        <EnumMember(Value:="3")>
        Commercial = 3
    End Enum

    ''' <summary>
    ''' Defines the property catastrophe area exposure type.
    ''' Default to NA (Not applicable) when this value is not available
    ''' </summary>
    <DataContract(Name:="CatastropheExposureType"),
    Serializable>
    Public Enum CatastropheExposureType
        ''' <summary>
        ''' Not applicable.
        ''' </summary>
        <EnumMember(Value:="0")>
        NA = 0
        ''' <summary>
        ''' Low, typcally under 40 minutes from a fire station.
        ''' </summary>
        <EnumMember(Value:="1")>
        Low = 1
        ''' <summary>
        ''' Moderate.
        ''' </summary>
        <EnumMember(Value:="2")>
        Moderate = 2
        ''' <summary>
        ''' High, typically over 40 minutes from a fire station.
        ''' </summary>
        <EnumMember(Value:="3")>
        High = 3

    End Enum

End Namespace
