Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Utility
Imports Diamond.Common.Extensions
Imports Diamond.Common.Objects.Validation
Imports Diamond.Common.Objects.ReplacementCost

Namespace Objects.Policy
    <Serializable()>
    <KnownType(GetType(AdditionalInterest))>
    <KnownType(GetType(InlandMarineCoverage))>
    <KnownType(GetType(Coverage))>
    <KnownType(GetType(Modifier))>
    <KnownType(GetType(OptionalLiability))>
    <KnownType(GetType(OptionalProperty))>
    <KnownType(GetType(SectionCoverage))>
    <KnownType(GetType(HomeBasedBusiness))>
    <KnownType(GetType(Exclusion))>
    <KnownType(GetType(PolicyUnderwriting))>
    <KnownType(GetType(PropertyInspection))>
    <KnownType(GetType(Name))>
    <KnownType(GetType(IncomeLoss))>
    <KnownType(GetType(BarnBuilding))>
    <KnownType(GetType(PersonalProperty))>
    <KnownType(GetType(RvWatercraft))>
    <KnownType(GetType(InlandMarine))>
    <KnownType(GetType(Classification))>
    <KnownType(GetType(InclusionExclusion))>
    <KnownType(GetType(PermittedIncidentalOccupancy))>
    <KnownType(GetType(OtherStructures))>
    <KnownType(GetType(FarmStructure))>
    <KnownType(GetType(IncreasedSpecialLimit))>
    <KnownType(GetType(OtherStructureAdditional))>
    <KnownType(GetType(OtherStructureSpecific))>
    <KnownType(GetType(AdditionalDwelling))>
    <KnownType(GetType(FarmersPersonalLiability))>
    <KnownType(GetType(SecondaryLiability))>
    <KnownType(GetType(ResidentialBusiness))>
    <KnownType(GetType(OtherStructureRented))>
    <KnownType(GetType(BuildingAdditions))>
    <KnownType(GetType(IncreasedPersonalProperty))>
    <KnownType(GetType(SafeDepositBox))>
    <KnownType(GetType(StudentPersonalEffect))>
    <KnownType(GetType(TheftCoverage))>
    <KnownType(GetType(UnitOwnersOtherStructure))>
    <KnownType(GetType(MineSubsidenceStructure))>
    <KnownType(GetType(ExcessOilAndGas))>
    <KnownType(GetType(ProtectiveDevice))>
    <KnownType(GetType(AdditionalInsured))>
    <KnownType(GetType(LocationWindstormCoverage))>
    <KnownType(GetType(IncreasedLimitsSpecialLimits))>
    <KnownType(GetType(OtherStructuresIncreasedLimits))>
    <KnownType(GetType(SpecificStructures))>
    <KnownType(GetType(LandlordsFurnishings))>
    <KnownType(GetType(OtherInsuredLocation))>
    <KnownType(GetType(ScheduledCoverage))>
    <KnownType(GetType(GLClassification))>
    <KnownType(GetType(ClassificationCode))>
    <KnownType(GetType(CanineInformation))>
    <KnownType(GetType(Elevation))>
    <KnownType(GetType(ThirdParty.ChoicePointTransmission))>
    <KnownType(GetType(Trust))>
    <KnownType(GetType(CommunityMapping))>
    <KnownType(GetType(FloodBasement))>
    <KnownType(GetType(FloodGarage))>
    <KnownType(GetType(FloodEnclosure))>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "Location", "", New String() {"policy_id", "policyimage_num", "location_num"})>
    <Entity("LocationNameLink", "LocationAddressLink", "", "", False, True, True, True, True)>
    Partial Public Class Location
        Inherits InsPolicyEntity
        Implements Interfaces.IPDetObjWithModifiers, Interfaces.IPDetObjWithDisplayableQualities, Interfaces.IPDetObjWithPackageUnitNum, Interfaces.IPDetObjWithCoverages, Interfaces.IPDetObjWithTerritory2Num, Interfaces.IPDetObjWithProtectionClass, Interfaces.IPDetObjWithFireInfo, Interfaces.IObjWithLinkNumber, Interfaces.IPDetObjWithAddedDeletedImageNum, Interfaces.ICoverageDefaultPlanRiskWithCoverages, CoverageReference.ICoverageDefaultPlanRisk

#Region "Fields"

        'Indicates whether Coverage Default Plan was applied for this location
        <DataField("coverage_default_plan_applied")>
        <DataMember(Name:="CoverageDefaultPlanApplied", EmitDefaultValue:=False)>
        Protected m_CoverageDefaultPlanApplied As Boolean

        ''' <summary>
        ''' location_num is one of the three key columns listed on the class's DataTable attribute,
        ''' next to policy_id and policyimage_num. The three together identify the row, so changing
        ''' this value changes which row the object stands for.
        ''' </summary>
        <DataField("location_num")>
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
        Protected m_LocationNum As IdValue

        ''' <summary>
        ''' Nearly every member here uses EmitDefaultValue:=False, so 0, False and Nothing are left
        ''' out of the payload. DataContractSerializer builds the object without running a
        ''' constructor. Unless a deserialization callback sets it, a member that was left out comes
        ''' back as its type default, not as a value a constructor or initializer would give it.
        ''' </summary>
        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' No DataMember sets Order. DataContractSerializer therefore writes this class's members
        ''' after those of InsPolicyEntity, in alphabetical order of their Name values, not in the
        ''' order declared here. It expects that order on read and does not bind elements that
        ''' arrive out of sequence. Renaming a contract member also moves it, which can leave
        ''' readers that use the old order without the value.
        ''' </summary>
        <DataField("package_unit_num")>
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
        Protected m_PackageUnitNum As IdValue

        ''' <summary>
        ''' protectionclass_id is one of three protection class ids, along with
        ''' protectionclass_systemgenerated_id and prefdisc_protectionclass_id. Each has its own
        ''' column, and they can hold different values.
        ''' </summary>
        <DataField("protectionclass_id")>
        <DataMember(Name:="ProtectionClassId", EmitDefaultValue:=False)>
        Protected m_ProtectionClassId As Integer

        'change in written terms
        <DataField("premium_chg_written")>
        <DataMember(Name:="PremiumChangeWritten", EmitDefaultValue:=False)>
        Protected m_PremiumChangeWritten As Decimal

        ''' <summary>
        ''' Premium amounts are Decimal, so cents are kept exactly. A zero premium produces no
        ''' element in the payload.
        ''' </summary>
        <DataField("premium_written")>
        <DataMember(Name:="PremiumWritten", EmitDefaultValue:=False)>
        Protected m_PremiumWritten As Decimal

        ''' <summary>
        ''' Full-term premium, kept in its own premium_fullterm column beside premium_written. No
        ''' member here derives one from the other. The contract name spells Fullterm with a
        ''' lower-case t, and receivers must match that casing.
        ''' </summary>
        <DataField("premium_fullterm")>
        <DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False)>
        Protected m_PremiumFullterm As Decimal

        ''' <summary>
        ''' The field name starts lower-case but the contract name is AcreageOnly. This flag is
        ''' separate from the Decimal acreage column declared further down, so AcreageOnly can be
        ''' True while Acreage is 0.
        ''' </summary>
        <DataField("acreageonly")>
        <DataMember(Name:="AcreageOnly", EmitDefaultValue:=False)>
        Protected m_acreageOnly As Boolean

        ''' <summary>
        ''' Integer type ids such as this one are omitted at 0, so an id of 0 and an id never set
        ''' produce the same payload.
        ''' </summary>
        <DataField("approvedfencetype_id")>
        <DataMember(Name:="ApprovedFenceTypeId", EmitDefaultValue:=False)>
        Protected m_ApprovedFenceTypeId As Integer

        ''' <summary>
        ''' Separate from the Integer bceg column exchanged as BCEG further down. The two can hold
        ''' different values.
        ''' </summary>
        <DataField("bcegtype_id")>
        <DataMember(Name:="BCEGTypeId", EmitDefaultValue:=False)>
        Protected m_BCEGTypeId As Integer

        ''' <summary>
        ''' Held as a whole number. Its only link to building_code_inspected is that the two are
        ''' declared side by side.
        ''' </summary>
        <DataField("building_code_grade")>
        <DataMember(Name:="BuildingCodeGrade", EmitDefaultValue:=False)>
        Protected m_BuildingCodeGrade As Integer

        ''' <summary>
        ''' An independent flag, so it can be True while BuildingCodeGrade is 0, and the reverse.
        ''' </summary>
        <DataField("building_code_inspected")>
        <DataMember(Name:="BuildingCodeInspected", EmitDefaultValue:=False)>
        Protected m_BuildingCodeInspected As Boolean

        <DataField("class_i_regular_employees")>
        <DataMember(Name:="ClassIRegularEmployees", EmitDefaultValue:=False)>
        Protected m_ClassIRegularEmployees As Integer

        ''' <summary>
        ''' Counted apart from ClassIRegularEmployees. Nothing in these declarations checks the two
        ''' counts against each other.
        ''' </summary>
        <DataField("class_i_other_employees")>
        <DataMember(Name:="ClassIOtherEmployees", EmitDefaultValue:=False)>
        Protected m_ClassIOtherEmployees As Integer

        ''' <summary>
        ''' The column spells under_age_25 while the contract reads UnderAge25. Each side must keep
        ''' its own form for the mapping to hold.
        ''' </summary>
        <DataField("class_ii_employees_under_age_25")>
        <DataMember(Name:="ClassIIEmployeesUnderAge25", EmitDefaultValue:=False)>
        Protected m_ClassIIEmployeesUnderAge25 As Integer

        ''' <summary>
        ''' Paired with the under-25 count. Nothing here checks that the two add up to any other
        ''' count on the class.
        ''' </summary>
        <DataField("class_ii_employees_25_and_older")>
        <DataMember(Name:="ClassIIEmployees25AndOlder", EmitDefaultValue:=False)>
        Protected m_ClassIIEmployees25AndOlder As Integer

        ''' <summary>
        ''' Separate from the ClassificationCode object member further down, which has no column at
        ''' all.
        ''' </summary>
        <DataField("classificationtype_id")>
        <DataMember(Name:="ClassificationTypeId", EmitDefaultValue:=False)>
        Protected m_ClassificationTypeId As Integer

        ''' <summary>
        ''' Separate from the free-text constdescription and from constructionstyletype_id. Each is
        ''' its own column.
        ''' </summary>
        <DataField("constructiontype_id")>
        <DataMember(Name:="ConstructionTypeId", EmitDefaultValue:=False)>
        Protected m_ConstructionTypeId As Integer

        ''' <summary>
        ''' Stored apart from swimmingpoollocationtype_id and the in_ground and above_ground flags,
        ''' so a diving board id can be present with no pool flag set.
        ''' </summary>
        <DataField("divingboardtype_id")>
        <DataMember(Name:="DivingBoardTypeId", EmitDefaultValue:=False)>
        Protected m_DivingBoardTypeId As Integer

        ''' <summary>
        ''' Distinct from dwellingtype_id and dwellinguse_id, which are separate Integer columns
        ''' with similar names.
        ''' </summary>
        <DataField("dwellinglocationtype_id")>
        <DataMember(Name:="DwellingLocationTypeId", EmitDefaultValue:=False)>
        Protected m_DwellingLocationTypeId As Integer

        ''' <summary>
        ''' The column ectype_id is exchanged as ECTypeId, with both leading letters capitalised on
        ''' the contract side.
        ''' </summary>
        <DataField("ectype_id")>
        <DataMember(Name:="ECTypeId", EmitDefaultValue:=False)>
        Protected m_ECTypeId As Integer

        ''' <summary>
        ''' Separate from numberoffamilies_id and num_units_id. The three are separate id columns
        ''' with similar names.
        ''' </summary>
        <DataField("familyunits_id")>
        <DataMember(Name:="FamilyUnitsId", EmitDefaultValue:=False)>
        Protected m_FamilyUnitsId As Integer

        ''' <summary>
        ''' The farm type flags from here to farmtype_feedlot are independent Booleans, so any
        ''' number of them can be True at once.
        ''' </summary>
        <DataField("farmtype_bees")>
        <DataMember(Name:="FarmTypeBees", EmitDefaultValue:=False)>
        Protected m_FarmTypeBees As Boolean

        ''' <summary>
        ''' Dairy and Livestock are separate flags, so either can be set without the other.
        ''' </summary>
        <DataField("farmtype_dairy")>
        <DataMember(Name:="FarmTypeDairy", EmitDefaultValue:=False)>
        Protected m_FarmTypeDairy As Boolean

        ''' <summary>
        ''' The column farmtype_fieldcrops maps to FarmTypeFieldCrops. The capital C exists only on
        ''' the contract side.
        ''' </summary>
        <DataField("farmtype_fieldcrops")>
        <DataMember(Name:="FarmTypeFieldCrops", EmitDefaultValue:=False)>
        Protected m_FarmTypeFieldCrops As Boolean

        ''' <summary>
        ''' Flowers, Greenhouses and NurseryStock are three separate flags, each with its own
        ''' column.
        ''' </summary>
        <DataField("farmtype_flowers")>
        <DataMember(Name:="FarmTypeFlowers", EmitDefaultValue:=False)>
        Protected m_FarmTypeFlowers As Boolean

        ''' <summary>
        ''' Fruits, Nuts and Vineyards are stored apart. Setting one changes none of the others.
        ''' </summary>
        <DataField("farmtype_fruits")>
        <DataMember(Name:="FarmTypeFruits", EmitDefaultValue:=False)>
        Protected m_FarmTypeFruits As Boolean

        ''' <summary>
        ''' The contract name FarmTypeFurbearingAnimals keeps a lower-case b, and receivers must
        ''' match it exactly.
        ''' </summary>
        <DataField("farmtype_furbearinganimals")>
        <DataMember(Name:="FarmTypeFurbearingAnimals", EmitDefaultValue:=False)>
        Protected m_FarmTypeFurbearingAnimals As Boolean

        ''' <summary>
        ''' Separate from the greenhouse limit, glass area and rate fields further down. Nothing
        ''' here ties those amounts to this flag.
        ''' </summary>
        <DataField("farmtype_greenhouses")>
        <DataMember(Name:="FarmTypeGreenhouses", EmitDefaultValue:=False)>
        Protected m_FarmTypeGreenhouses As Boolean

        ''' <summary>
        ''' Independent of Swine, Poultry, Turkey and Horse, which each have their own flag.
        ''' </summary>
        <DataField("farmtype_livestock")>
        <DataMember(Name:="FarmTypeLivestock", EmitDefaultValue:=False)>
        Protected m_FarmTypeLivestock As Boolean

        ''' <summary>
        ''' Like every farm type flag, a Boolean in a column of its own.
        ''' </summary>
        <DataField("farmtype_mushrooms")>
        <DataMember(Name:="FarmTypeMushrooms", EmitDefaultValue:=False)>
        Protected m_FarmTypeMushrooms As Boolean

        ''' <summary>
        ''' The column farmtype_nurserystock becomes FarmTypeNurseryStock on the contract side.
        ''' </summary>
        <DataField("farmtype_nurserystock")>
        <DataMember(Name:="FarmTypeNurseryStock", EmitDefaultValue:=False)>
        Protected m_FarmTypeNurseryStock As Boolean

        ''' <summary>
        ''' Independent of Fruits and Vineyards.
        ''' </summary>
        <DataField("farmtype_nuts")>
        <DataMember(Name:="FarmTypeNuts", EmitDefaultValue:=False)>
        Protected m_FarmTypeNuts As Boolean

        ''' <summary>
        ''' For String members, omission applies only to Nothing. An empty string is not the default
        ''' value and is still written as an empty element, so Nothing and "" reach a receiver as
        ''' different payloads.
        ''' </summary>
        <DataField("farmtype_other_dscr")>
        <DataMember(Name:="FarmTypeOtherDescription", EmitDefaultValue:=False)>
        Protected m_FarmTypeOtherDescription As String

        ''' <summary>
        ''' Poultry and Turkey are two separate flags, so Turkey can be True while Poultry is False.
        ''' </summary>
        <DataField("farmtype_poultry")>
        <DataMember(Name:="FarmTypePoultry", EmitDefaultValue:=False)>
        Protected m_FarmTypePoultry As Boolean

        ''' <summary>
        ''' Independent of FieldCrops.
        ''' </summary>
        <DataField("farmtype_sod")>
        <DataMember(Name:="FarmTypeSod", EmitDefaultValue:=False)>
        Protected m_FarmTypeSod As Boolean

        ''' <summary>
        ''' Independent of Livestock.
        ''' </summary>
        <DataField("farmtype_swine")>
        <DataMember(Name:="FarmTypeSwine", EmitDefaultValue:=False)>
        Protected m_FarmTypeSwine As Boolean

        ''' <summary>
        ''' Independent of FieldCrops.
        ''' </summary>
        <DataField("farmtype_tobacco")>
        <DataMember(Name:="FarmTypeTobacco", EmitDefaultValue:=False)>
        Protected m_FarmTypeTobacco As Boolean

        ''' <summary>
        ''' Independent of FieldCrops.
        ''' </summary>
        <DataField("farmtype_vegetables")>
        <DataMember(Name:="FarmTypeVegetables", EmitDefaultValue:=False)>
        Protected m_FarmTypeVegetables As Boolean

        ''' <summary>
        ''' Independent of Fruits.
        ''' </summary>
        <DataField("farmtype_vineyards")>
        <DataMember(Name:="FarmTypeVineyards", EmitDefaultValue:=False)>
        Protected m_FarmTypeVineyards As Boolean

        ''' <summary>
        ''' No other member declared here depends on this flag.
        ''' </summary>
        <DataField("farmtype_worms")>
        <DataMember(Name:="FarmTypeWorms", EmitDefaultValue:=False)>
        Protected m_FarmTypeWorms As Boolean

        ''' <summary>
        ''' Stored apart from Poultry, in its own column.
        ''' </summary>
        <DataField("farmtype_turkey")>
        <DataMember(Name:="FarmTypeTurkey", EmitDefaultValue:=False)>
        Protected m_FarmTypeTurkey As Boolean

        ''' <summary>
        ''' Can be True together with any of the other farm type flags.
        ''' </summary>
        <DataField("farmtype_hobby")>
        <DataMember(Name:="FarmTypeHobby", EmitDefaultValue:=False)>
        Protected m_FarmTypeHobby As Boolean

        ''' <summary>
        ''' Independent of Livestock.
        ''' </summary>
        <DataField("farmtype_horse")>
        <DataMember(Name:="FarmTypeHorse", EmitDefaultValue:=False)>
        Protected m_FarmTypeHorse As Boolean

        ''' <summary>
        ''' The column is feedlot, but the contract spells FeedLot with a capital L.
        ''' </summary>
        <DataField("farmtype_feedlot")>
        <DataMember(Name:="FarmTypeFeedLot", EmitDefaultValue:=False)>
        Protected m_FarmTypeFeedLot As Boolean

        ''' <summary>
        ''' A text name kept beside the Integer firedistrictname_id. These declarations do not keep
        ''' the two in step, so one can be set without the other.
        ''' </summary>
        <DataField("fire_district_name")>
        <DataMember(Name:="FireDistrictName", EmitDefaultValue:=False)>
        Protected m_FireDistrictName As String

        ''' <summary>
        ''' Free text. The inside_protected_area flag is a separate column.
        ''' </summary>
        <DataField("fire_protection_area")>
        <DataMember(Name:="FireProtectionArea", EmitDefaultValue:=False)>
        Protected m_FireProtectionArea As String

        ''' <summary>
        ''' The extended properties are held as plain String text. This field does not check that
        ''' the text is well-formed XML, and it is written into the payload as escaped text, not as
        ''' nested elements.
        ''' </summary>
        <DataField("extendedproperties_xml")>
        <DataMember(Name:="ExtendedPropertiesXML", EmitDefaultValue:=False)>
        Protected m_ExtendedPropertiesXML As String

        ''' <summary>
        ''' An Integer, so a rate with a fractional part cannot be held. A value converted with CInt
        ''' is rounded first: 1.5 gives 2, and 2.5 also gives 2.
        ''' </summary>
        <DataField("fire_extended_coverage_rate")>
        <DataMember(Name:="FireExtendedCoverageRate", EmitDefaultValue:=False)>
        Protected m_FireExtendedCoverageRate As Integer

        ''' <summary>
        ''' An id rather than a distance. The Integer firestationdistance and the Decimal
        ''' miles_to_fire_station hold numbers.
        ''' </summary>
        <DataField("firedepartmentdistance_id")>
        <DataMember(Name:="FireDepartmentDistanceId", EmitDefaultValue:=False)>
        Protected m_FireDepartmentDistanceId As Integer

        ''' <summary>
        ''' Paired by name with the fire_district_name text. Nothing here keeps the id and the text
        ''' in step.
        ''' </summary>
        <DataField("firedistrictname_id")>
        <DataMember(Name:="FireDistrictNameId", EmitDefaultValue:=False)>
        Protected m_FireDistrictNameId As Integer

        ''' <summary>
        ''' An id, separate from the Integer feet_to_fire_hydrant column.
        ''' </summary>
        <DataField("firehydrantdistance_id")>
        <DataMember(Name:="FireHydrantDistanceId", EmitDefaultValue:=False)>
        Protected m_FireHydrantDistanceId As Integer

        ''' <summary>
        ''' The contract spells FirePlaceTypeId with a capital P, while the column is all lower
        ''' case.
        ''' </summary>
        <DataField("fireplacetype_id")>
        <DataMember(Name:="FirePlaceTypeId", EmitDefaultValue:=False)>
        Protected m_FirePlaceTypeId As Integer

        ''' <summary>
        ''' An Integer with no unit in its column name. It is separate from the Decimal
        ''' miles_to_fire_station and from firedepartmentdistance_id; the three are distinct
        ''' columns.
        ''' </summary>
        <DataField("firestationdistance")>
        <DataMember(Name:="FireStationDistance", EmitDefaultValue:=False)>
        Protected m_FireStationDistance As Integer

        <DataField("formtype_id")>
        <DataMember(Name:="FormTypeId", EmitDefaultValue:=False)>
        Protected m_FormTypeId As Integer

        ''' <summary>
        ''' Separate from mobilehomefoundationconstructiontype_id and from the permanentfoundation
        ''' flag.
        ''' </summary>
        <DataField("foundationtype_id")>
        <DataMember(Name:="FoundationTypeId", EmitDefaultValue:=False)>
        Protected m_FoundationTypeId As Integer

        ''' <summary>
        ''' Separate from the geocode_return_string text column.
        ''' </summary>
        <DataField("geocodetype_id")>
        <DataMember(Name:="GeoCodeTypeId", EmitDefaultValue:=False)>
        Protected m_GeoCodeTypeId As Integer

        <DataField("grouptype_id")>
        <DataMember(Name:="GroupTypeId", EmitDefaultValue:=False)>
        Protected m_GroupTypeId As Integer

        ''' <summary>
        ''' One of several heating fields. It sits beside primaryheatingtype_id,
        ''' secondaryheatingtype_id, primary_heating, secondary_heating and the Integer heating
        ''' column, and each is independent.
        ''' </summary>
        <DataField("heatingtype_id")>
        <DataMember(Name:="HeatingTypeId", EmitDefaultValue:=False)>
        Protected m_HeatingTypeId As Integer

        ''' <summary>
        ''' Separate from mobilehomepark_number, mobilehomeparkname and the MobileHomePark object
        ''' member.
        ''' </summary>
        <DataField("homeinpark")>
        <DataMember(Name:="HomeInPark", EmitDefaultValue:=False)>
        Protected m_HomeInPark As Boolean

        ''' <summary>
        ''' The contract spells HouseKeeping with a capital K. The value is free text, not an id.
        ''' </summary>
        <DataField("housekeeping_condition")>
        <DataMember(Name:="HouseKeepingCondition", EmitDefaultValue:=False)>
        Protected m_HouseKeepingCondition As String

        ''' <summary>
        ''' Independent of stormshuttertype_id, windowprotection_id and openingprotectiontype_id.
        ''' </summary>
        <DataField("hurricaneresistantglass")>
        <DataMember(Name:="HurricaneResistantGlass", EmitDefaultValue:=False)>
        Protected m_HurricaneResistantGlass As Boolean

        ''' <summary>
        ''' This is a Double, while the money and percent fields around it are Decimal. Binary
        ''' floating point cannot hold most decimal fractions exactly: 0.1 + 0.2 as Double is
        ''' 0.30000000000000004. Exact comparisons against Decimal amounts or literals can therefore
        ''' fail.
        ''' </summary>
        <DataField("inflation_guard")>
        <DataMember(Name:="InflationGuard", EmitDefaultValue:=False)>
        Protected m_InflationGuard As Double

        ''' <summary>
        ''' Independent of the Integer percent_ownership, so JointOwnership can be False while
        ''' PercentOwnership is 50.
        ''' </summary>
        <DataField("joint_ownership")>
        <DataMember(Name:="JointOwnership", EmitDefaultValue:=False)>
        Protected m_JointOwnership As Boolean

        ''' <summary>
        ''' Separate from spaceheatertype_id and woodstovetype_id.
        ''' </summary>
        <DataField("keroseneheatertype_id")>
        <DataMember(Name:="KeroseneHeaterTypeId", EmitDefaultValue:=False)>
        Protected m_KeroseneHeaterTypeId As Integer

        ''' <summary>
        ''' Columns ending in _dscr map to contract names containing Description, as legal_dscr does
        ''' here.
        ''' </summary>
        <DataField("legal_dscr")>
        <DataMember(Name:="LegalDescription", EmitDefaultValue:=False)>
        Protected m_LegalDescription As String

        ''' <summary>
        ''' A Decimal amount, separate from purchase_price, rebuild_cost and replacement_cost.
        ''' </summary>
        <DataField("market_value")>
        <DataMember(Name:="MarketValue", EmitDefaultValue:=False)>
        Protected m_MarketValue As Decimal

        ''' <summary>
        ''' Whole months only, held as an Integer.
        ''' </summary>
        <DataField("mobilehome_consecutivemonthsoccupied")>
        <DataMember(Name:="MobileHomeConsecutiveMonthsOccupied", EmitDefaultValue:=False)>
        Protected m_MobileHomeConsecutiveMonthsOccupied As Integer

        ''' <summary>
        ''' Separate from the Decimal costnew column further down. The two can differ.
        ''' </summary>
        <DataField("mobilehome_cost_new")>
        <DataMember(Name:="MobileHomeCostNew", EmitDefaultValue:=False)>
        Protected m_MobileHomeCostNew As Decimal

        ''' <summary>
        ''' Whole units only. A value with a fraction cannot be stored here.
        ''' </summary>
        <DataField("mobilehome_length")>
        <DataMember(Name:="MobileHomeLength", EmitDefaultValue:=False)>
        Protected m_MobileHomeLength As Integer

        ''' <summary>
        ''' Separate from the generic make column further down.
        ''' </summary>
        <DataField("mobilehome_make")>
        <DataMember(Name:="MobileHomeMake", EmitDefaultValue:=False)>
        Protected m_MobileHomeMake As String

        ''' <summary>
        ''' Separate from the generic model column further down.
        ''' </summary>
        <DataField("mobilehome_model")>
        <DataMember(Name:="MobileHomeModel", EmitDefaultValue:=False)>
        Protected m_MobileHomeModel As String

        ''' <summary>
        ''' The four mobilehome_permanent flags are independent, so any subset of them can be True.
        ''' </summary>
        <DataField("mobilehome_permanentelectric")>
        <DataMember(Name:="MobileHomePermanentElectric", EmitDefaultValue:=False)>
        Protected m_MobileHomePermanentElectric As Boolean

        ''' <summary>
        ''' Independent of the electric, sewer and water flags.
        ''' </summary>
        <DataField("mobilehome_permanentphone")>
        <DataMember(Name:="MobileHomePermanentPhone", EmitDefaultValue:=False)>
        Protected m_MobileHomePermanentPhone As Boolean

        ''' <summary>
        ''' Independent of the electric, phone and water flags.
        ''' </summary>
        <DataField("mobilehome_permanentsewer")>
        <DataMember(Name:="MobileHomePermanentSewer", EmitDefaultValue:=False)>
        Protected m_MobileHomePermanentSewer As Boolean

        ''' <summary>
        ''' Independent of the electric, phone and sewer flags.
        ''' </summary>
        <DataField("mobilehome_permanentwater")>
        <DataMember(Name:="MobileHomePermanentWater", EmitDefaultValue:=False)>
        Protected m_MobileHomePermanentWater As Boolean

        ''' <summary>
        ''' Separate from the general purchase_price column.
        ''' </summary>
        <DataField("mobilehome_purchase_price")>
        <DataMember(Name:="MobileHomePurchasePrice", EmitDefaultValue:=False)>
        Protected m_MobileHomePurchasePrice As Decimal

        ''' <summary>
        ''' Separate from the serial_number text column.
        ''' </summary>
        <DataField("mobilehome_vin")>
        <DataMember(Name:="MobileHomeVIN", EmitDefaultValue:=False)>
        Protected m_MobileHomeVIN As String

        ''' <summary>
        ''' Whole units only, held as an Integer.
        ''' </summary>
        <DataField("mobilehome_width")>
        <DataMember(Name:="MobileHomeWidth", EmitDefaultValue:=False)>
        Protected m_MobileHomeWidth As Integer

        ''' <summary>
        ''' An Integer, so arithmetic on the year needs no parsing.
        ''' </summary>
        <DataField("mobilehome_year_built")>
        <DataMember(Name:="MobileHomeYearBuilt", EmitDefaultValue:=False)>
        Protected m_MobileHomeYearBuilt As Integer

        ''' <summary>
        ''' One of several mobile home type ids. Each is its own Integer column.
        ''' </summary>
        <DataField("mobilehomecookinglocation_id")>
        <DataMember(Name:="MobileHomeCookingLocationId", EmitDefaultValue:=False)>
        Protected m_MobileHomeCookingLocationId As Integer

        ''' <summary>
        ''' Separate from constructiontype_id.
        ''' </summary>
        <DataField("mobilehomeexteriorconstructiontype_id")>
        <DataMember(Name:="MobileHomeExteriorConstructionTypeId", EmitDefaultValue:=False)>
        Protected m_MobileHomeExteriorConstructionTypeId As Integer

        ''' <summary>
        ''' Separate from foundationtype_id.
        ''' </summary>
        <DataField("mobilehomefoundationconstructiontype_id")>
        <DataMember(Name:="MobileHomeFoundationConstructionTypeId", EmitDefaultValue:=False)>
        Protected m_MobileHomeFoundationConstructionTypeId As Integer

        <DataField("mobilehomeskirttype_id")>
        <DataMember(Name:="MobileHomeSkirtTypeId", EmitDefaultValue:=False)>
        Protected m_MobileHomeSkirtTypeId As Integer

        <DataField("mobilehometiedowntype_id")>
        <DataMember(Name:="MobileHomeTieDownTypeId", EmitDefaultValue:=False)>
        Protected m_MobileHomeTieDownTypeId As Integer

        ''' <summary>
        ''' Separate from the Integer wiring column in the renovation group further down.
        ''' </summary>
        <DataField("mobilehomewiringtype_id")>
        <DataMember(Name:="MobileHomeWiringTypeId", EmitDefaultValue:=False)>
        Protected m_MobileHomeWiringTypeId As Integer

        ''' <summary>
        ''' An Integer count, separate from numberofapts, which is a String column. The two can
        ''' disagree, and only this one is numeric.
        ''' </summary>
        <DataField("number_of_apartments")>
        <DataMember(Name:="NumberOfApartments", EmitDefaultValue:=False)>
        Protected m_NumberOfApartments As Integer

        ''' <summary>
        ''' A fire division count. number_of_units_in_fire_division sits beside it, and neither a
        ''' product nor a total of the two is stored.
        ''' </summary>
        <DataField("number_of_fire_divisions")>
        <DataMember(Name:="NumberOfFireDivisions", EmitDefaultValue:=False)>
        Protected m_NumberOfFireDivisions As Integer

        ''' <summary>
        ''' A whole-number count.
        ''' </summary>
        <DataField("number_of_household_residents")>
        <DataMember(Name:="NumberOfHouseholdResidents", EmitDefaultValue:=False)>
        Protected m_NumberOfHouseholdResidents As Integer

        ''' <summary>
        ''' A whole-number count.
        ''' </summary>
        <DataField("number_of_rooms")>
        <DataMember(Name:="NumberOfRooms", EmitDefaultValue:=False)>
        Protected m_NumberOfRooms As Integer

        ''' <summary>
        ''' Separate from the wood_stove flag and the fireplace and heater type ids.
        ''' </summary>
        <DataField("number_of_solidfuelburningunits")>
        <DataMember(Name:="NumberOfSolidFuelBurningUnits", EmitDefaultValue:=False)>
        Protected m_NumberOfSolidFuelBurningUnits As Integer

        <DataField("number_of_units_in_fire_division")>
        <DataMember(Name:="NumberOfUnitsInFireDivision", EmitDefaultValue:=False)>
        Protected m_NumberOfUnitsInFireDivision As Integer

        ''' <summary>
        ''' Separate from occupancytype_id and occupancystatus_id, each in its own column.
        ''' </summary>
        <DataField("occupancycode_id")>
        <DataMember(Name:="OccupancyCodeId", EmitDefaultValue:=False)>
        Protected m_OccupancyCodeId As Integer

        ''' <summary>
        ''' Separate from daytime_occupancy and the unoccupied flag. All three can be set
        ''' independently.
        ''' </summary>
        <DataField("occupied_daily")>
        <DataMember(Name:="OccupiedDaily", EmitDefaultValue:=False)>
        Protected m_OccupiedDaily As Boolean

        ''' <summary>
        ''' Free text, not an id.
        ''' </summary>
        <DataField("oil_tank_location")>
        <DataMember(Name:="OilTankLocation", EmitDefaultValue:=False)>
        Protected m_OilTankLocation As String

        ''' <summary>
        ''' Separate from foundationtype_id.
        ''' </summary>
        <DataField("permanentfoundation")>
        <DataMember(Name:="PermanentFoundation", EmitDefaultValue:=False)>
        Protected m_PermanentFoundation As Boolean

        ''' <summary>
        ''' An Integer code, separate from territory_num and territory2_num.
        ''' </summary>
        <DataField("pers_liab_terr_code")>
        <DataMember(Name:="PersonalLiabilityTerritoryCode", EmitDefaultValue:=False)>
        Protected m_PersonalLiabilityTerritoryCode As Integer

        ''' <summary>
        ''' Separate from primarylocation. Both are plain flags with no rule linking them.
        ''' </summary>
        <DataField("primary_residence")>
        <DataMember(Name:="PrimaryResidence", EmitDefaultValue:=False)>
        Protected m_PrimaryResidence As Boolean

        ''' <summary>
        ''' The free text in primaryheatingtype_other_dscr sits beside this id, and nothing ties the
        ''' two.
        ''' </summary>
        <DataField("primaryheatingtype_id")>
        <DataMember(Name:="PrimaryHeatingTypeId", EmitDefaultValue:=False)>
        Protected m_PrimaryHeatingTypeId As Integer

        <DataField("primaryheatingtype_other_dscr")>
        <DataMember(Name:="PrimaryHeatingTypeOtherDescription", EmitDefaultValue:=False)>
        Protected m_PrimaryHeatingTypeOtherDescription As String

        ''' <summary>
        ''' Separate from primary_residence.
        ''' </summary>
        <DataField("primarylocation")>
        <DataMember(Name:="PrimaryLocation", EmitDefaultValue:=False)>
        Protected m_PrimaryLocation As Boolean

        ''' <summary>
        ''' The premium group columns premium_group, premium_group_extended_coverage,
        ''' premium_group_fire, premium_group_ec and wind_premium_group are all separate Integers.
        ''' </summary>
        <DataField("premium_group")>
        <DataMember(Name:="PremiumGroup", EmitDefaultValue:=False)>
        Protected m_PremiumGroup As Integer

        ''' <summary>
        ''' rct_exists, rct_verified, rct_attempted and rct_overridden are independent flags whose
        ''' columns allow any combination. rct_value beside them is a String.
        ''' </summary>
        <DataField("rct_exists")>
        <DataMember(Name:="RctExists", EmitDefaultValue:=False)>
        Protected m_RctExists As Boolean

        <DataField("rct_verified")>
        <DataMember(Name:="RctVerified", EmitDefaultValue:=False)>
        Protected m_RctVerified As Boolean

        <DataField("rct_attempted")>
        <DataMember(Name:="RctAttempted", EmitDefaultValue:=False)>
        Protected m_RctAttempted As Boolean

        <DataField("rct_overridden")>
        <DataMember(Name:="RctOverridden", EmitDefaultValue:=False)>
        Protected m_RctOverridden As Boolean

        ''' <summary>
        ''' A String, so arithmetic needs parsing, unlike the Decimal replacement_cost.
        ''' </summary>
        <DataField("rct_value")>
        <DataMember(Name:="RctValue", EmitDefaultValue:=False)>
        Protected m_RctValue As String

        ''' <summary>
        ''' Separate from premium_group_ec. The two can differ.
        ''' </summary>
        <DataField("premium_group_extended_coverage")>
        <DataMember(Name:="PremiumGroupExtendedCoverage", EmitDefaultValue:=False)>
        Protected m_PremiumGroupExtendedCoverage As Integer

        ''' <summary>
        ''' Separate from the other premium group columns.
        ''' </summary>
        <DataField("premium_group_fire")>
        <DataMember(Name:="PremiumGroupFire", EmitDefaultValue:=False)>
        Protected m_PremiumGroupFire As Integer

        <DataField("programtype_id")>
        <DataMember(Name:="ProgramTypeId", EmitDefaultValue:=False)>
        Protected m_ProgramTypeId As Integer

        ''' <summary>
        ''' A value equal to the InsDateTime type's default is left out of the payload.
        ''' </summary>
        <DataField("purchase_date")>
        <DataMember(Name:="PurchaseDate", EmitDefaultValue:=False)>
        Protected m_PurchaseDate As InsDateTime

        ''' <summary>
        ''' A Decimal, separate from mobilehome_purchase_price.
        ''' </summary>
        <DataField("purchase_price")>
        <DataMember(Name:="PurchasePrice", EmitDefaultValue:=False)>
        Protected m_PurchasePrice As Decimal

        <DataField("purchasetype_id")>
        <DataMember(Name:="PurchaseTypeId", EmitDefaultValue:=False)>
        Protected m_PurchaseTypeId As Integer

        <DataField("ratingtype_id")>
        <DataMember(Name:="RatingTypeId", EmitDefaultValue:=False)>
        Protected m_RatingTypeId As Integer

        ''' <summary>
        ''' A Decimal, separate from replacement_cost and market_value.
        ''' </summary>
        <DataField("rebuild_cost")>
        <DataMember(Name:="RebuildCost", EmitDefaultValue:=False)>
        Protected m_RebuildCost As Decimal

        ''' <summary>
        ''' Separate from the day, week and month rental counts further down.
        ''' </summary>
        <DataField("rentalfrequencytype_id")>
        <DataMember(Name:="RentalFrequencyTypeId", EmitDefaultValue:=False)>
        Protected m_RentalFrequencyTypeId As Integer

        ''' <summary>
        ''' The roof_type column is exchanged as RoofTypeDescription and holds text. rooftype_id
        ''' below is a separate id, and the two are not tied together in these declarations.
        ''' </summary>
        <DataField("roof_type")>
        <DataMember(Name:="RoofTypeDescription", EmitDefaultValue:=False)>
        Protected m_RoofTypeDescription As String

        ''' <summary>
        ''' Also distinct from roofingmaterialtype_id, roofcovertype_id, roofshapetype_id and
        ''' hurricanerooftype_id, each its own column.
        ''' </summary>
        <DataField("rooftype_id")>
        <DataMember(Name:="RoofTypeId", EmitDefaultValue:=False)>
        Protected m_RoofTypeId As Integer

        <DataField("secondaryheatingtype_id")>
        <DataMember(Name:="SecondaryHeatingTypeId", EmitDefaultValue:=False)>
        Protected m_SecondaryHeatingTypeId As Integer

        ''' <summary>
        ''' Free text stored beside secondaryheatingtype_id.
        ''' </summary>
        <DataField("secondaryheatingtype_other_dscr")>
        <DataMember(Name:="SecondaryHeatingTypeOtherDescription", EmitDefaultValue:=False)>
        Protected m_SecondaryHeatingTypeOtherDescription As String

        <DataField("securedcommunitytype_id")>
        <DataMember(Name:="SecuredCommunityTypeId", EmitDefaultValue:=False)>
        Protected m_SecuredCommunityTypeId As Integer

        ''' <summary>
        ''' Separate from the floodzone text column. Both can be set.
        ''' </summary>
        <DataField("floodzonetype_id")>
        <DataMember(Name:="FloodZoneTypeId", EmitDefaultValue:=False)>
        Protected m_FloodZoneTypeId As Integer

        ''' <summary>
        ''' A String, so a distance here is text, not a number.
        ''' </summary>
        <DataField("shoredistance")>
        <DataMember(Name:="ShoreDistance", EmitDefaultValue:=False)>
        Protected m_ShoreDistance As String

        ''' <summary>
        ''' A String. Number-like content needs parsing before use.
        ''' </summary>
        <DataField("sinkholeindex")>
        <DataMember(Name:="SinkHoleIndex", EmitDefaultValue:=False)>
        Protected m_SinkHoleIndex As String

        <DataField("spaceheatertype_id")>
        <DataMember(Name:="SpaceHeaterTypeId", EmitDefaultValue:=False)>
        Protected m_SpaceHeaterTypeId As Integer

        ''' <summary>
        ''' Separate from the sprinkler_system and sprinklers flags.
        ''' </summary>
        <DataField("sprinklertype_id")>
        <DataMember(Name:="SprinklerTypeId", EmitDefaultValue:=False)>
        Protected m_SprinklerTypeId As Integer

        ''' <summary>
        ''' Whole square feet. square_footage further down is another Integer column, and the two
        ''' can differ.
        ''' </summary>
        <DataField("square_feet")>
        <DataMember(Name:="SquareFeet", EmitDefaultValue:=False)>
        Protected m_SquareFeet As Integer

        ''' <summary>
        ''' Separate from square_feet. No sum of the parts is enforced.
        ''' </summary>
        <DataField("square_footage_basement")>
        <DataMember(Name:="SquareFootageBasement", EmitDefaultValue:=False)>
        Protected m_SquareFootageBasement As Integer

        ''' <summary>
        ''' Separate from square_feet.
        ''' </summary>
        <DataField("square_footage_breezeway")>
        <DataMember(Name:="SquareFootageBreezeway", EmitDefaultValue:=False)>
        Protected m_SquareFootageBreezeway As Integer

        ''' <summary>
        ''' Separate from square_feet.
        ''' </summary>
        <DataField("square_footage_garage")>
        <DataMember(Name:="SquareFootageGarage", EmitDefaultValue:=False)>
        Protected m_SquareFootageGarage As Integer

        ''' <summary>
        ''' Separate from the window protection and opening protection ids.
        ''' </summary>
        <DataField("stormshuttertype_id")>
        <DataMember(Name:="StormShutterTypeId", EmitDefaultValue:=False)>
        Protected m_StormShutterTypeId As Integer

        ''' <summary>
        ''' Separate from structureusage_id.
        ''' </summary>
        <DataField("structuretype_id")>
        <DataMember(Name:="StructureTypeId", EmitDefaultValue:=False)>
        Protected m_StructureTypeId As Integer

        <DataField("swimmingpoollocationtype_id")>
        <DataMember(Name:="SwimmingPoolLocationTypeId", EmitDefaultValue:=False)>
        Protected m_SwimmingPoolLocationTypeId As Integer

        ''' <summary>
        ''' An Integer code, separate from the is_tax_location flag.
        ''' </summary>
        <DataField("taxcode")>
        <DataMember(Name:="TaxCode", EmitDefaultValue:=False)>
        Protected m_TaxCode As Integer

        ''' <summary>
        ''' sub_territory is a String, while territory_num and territory2_num are Integer, so a
        ''' sub-territory value need not be numeric.
        ''' </summary>
        <DataField("sub_territory")>
        <DataMember(Name:="SubTerritoryNumber", EmitDefaultValue:=False)>
        Protected m_SubTerritoryNumber As String

        ''' <summary>
        ''' An Integer, separate from Territory2Num and from the String sub-territory.
        ''' </summary>
        <DataField("territory_num")>
        <DataMember(Name:="TerritoryNumber", EmitDefaultValue:=False)>
        Protected m_TerritoryNumber As Integer

        ''' <summary>
        ''' A second territory number, independent of territory_num.
        ''' </summary>
        <DataField("territory2_num")>
        <DataMember(Name:="Territory2Num", EmitDefaultValue:=False)>
        Protected m_Territory2Num As Integer

        <DataField("territorygroup_id")>
        <DataMember(Name:="TerritoryGroupId", EmitDefaultValue:=False)>
        Protected m_TerritoryGroupId As Integer

        ''' <summary>
        ''' Separate from last_cost_estimator_date.
        ''' </summary>
        <DataField("rct_last_date")>
        <DataMember(Name:="RctLastDate", EmitDefaultValue:=False)>
        Protected m_RctLastDate As InsDateTime

        ''' <summary>
        ''' A whole-number tier.
        ''' </summary>
        <DataField("tier")>
        <DataMember(Name:="Tier", EmitDefaultValue:=False)>
        Protected m_Tier As Integer

        ''' <summary>
        ''' Separate from the roof type and roof cover ids.
        ''' </summary>
        <DataField("roof_exclusion")>
        <DataMember(Name:="RoofExclusion", EmitDefaultValue:=False)>
        Protected m_RoofExclusion As Boolean

        ''' <summary>
        ''' Separate from the usage_id column, which is another Integer.
        ''' </summary>
        <DataField("usagetype_id")>
        <DataMember(Name:="UsageTypeId", EmitDefaultValue:=False)>
        Protected m_UsageTypeId As Integer

        ''' <summary>
        ''' The vacancy dates and vacant_unoccupied_days are separate columns. Nothing in these
        ''' declarations ties the day count to the dates or requires the from date to come before
        ''' the to date.
        ''' </summary>
        <DataField("vacancy_from_date")>
        <DataMember(Name:="VacancyFromDate", EmitDefaultValue:=False)>
        Protected m_VacancyFromDate As InsDateTime

        ''' <summary>
        ''' Its default InsDateTime value is omitted, like the from date.
        ''' </summary>
        <DataField("vacancy_to_date")>
        <DataMember(Name:="VacancyToDate", EmitDefaultValue:=False)>
        Protected m_VacancyToDate As InsDateTime

        <DataField("visible_to_neighbors")>
        <DataMember(Name:="VisibleToNeighbors", EmitDefaultValue:=False)>
        Protected m_VisibleToNeighbors As Boolean

        <DataField("vmmtype_id")>
        <DataMember(Name:="VmmTypeId", EmitDefaultValue:=False)>
        Protected m_VmmTypeId As Integer

        ''' <summary>
        ''' Separate from windresistivetype_id.
        ''' </summary>
        <DataField("windclasstype_id")>
        <DataMember(Name:="WindClassTypeId", EmitDefaultValue:=False)>
        Protected m_WindClassTypeId As Integer

        ''' <summary>
        ''' wood_stove is a flag and woodstovetype_id a separate id, so either can be set without
        ''' the other.
        ''' </summary>
        <DataField("wood_stove")>
        <DataMember(Name:="WoodStove", EmitDefaultValue:=False)>
        Protected m_WoodStove As Boolean

        <DataField("woodstovetype_id")>
        <DataMember(Name:="WoodStoveTypeId", EmitDefaultValue:=False)>
        Protected m_WoodStoveTypeId As Integer

        ''' <summary>
        ''' An Integer year, separate from both mobile home year fields.
        ''' </summary>
        <DataField("year_built")>
        <DataMember(Name:="YearBuilt", EmitDefaultValue:=False)>
        Protected m_YearBuilt As Integer

        <DataField("distancetowater_id")>
        <DataMember(Name:="DistanceToWaterId", EmitDefaultValue:=False)>
        Protected m_DistanceToWaterId As Integer

        ''' <summary>
        ''' An Integer, while mobilehomeparkname holds text.
        ''' </summary>
        <DataField("mobilehomepark_number")>
        <DataMember(Name:="MobileHomeParkNumber", EmitDefaultValue:=False)>
        Protected m_MobileHomeParkNumber As Integer

        ''' <summary>
        ''' This field reads the same premium_chg_written column as m_PremiumChangeWritten but is
        ''' exchanged under the contract name ChangeInWrittenPremium. One column feeds two members,
        ''' so any change to how that column is mapped, typed or read has to be made to both. A
        ''' payload may carry both names with the same amount.
        ''' </summary>
        <DataField("premium_chg_written")>
        <DataMember(Name:="ChangeInWrittenPremium", EmitDefaultValue:=False)>
        Protected m_ChangeInWrittenPremium As Decimal

        ''' <summary>
        ''' Paired the same way with m_PremiumWritten: both members name the premium_written column,
        ''' one exchanged as PremiumWritten and this one as WrittenPremium. Both omit zero, so if
        ''' only one of the two was set, the payload carries only that name and a reader of the
        ''' other sees 0.
        ''' </summary>
        <DataField("premium_written")>
        <DataMember(Name:="WrittenPremium", EmitDefaultValue:=False)>
        Protected m_WrittenPremium As Decimal

        ''' <summary>
        ''' Independent of in_ground, so both can be True at once.
        ''' </summary>
        <DataField("above_ground")>
        <DataMember(Name:="AboveGround", EmitDefaultValue:=False)>
        Protected m_AboveGround As Boolean

        ''' <summary>
        ''' A Decimal, so 2.5 acres is stored exactly.
        ''' </summary>
        <DataField("acreage")>
        <DataMember(Name:="Acreage", EmitDefaultValue:=False)>
        Protected m_Acreage As Decimal

        ''' <summary>
        ''' A flag, separate from additional_insured_premium. A True flag with a 0 premium writes
        ''' AdditionalInsured but no AdditionalInsuredPremium element.
        ''' </summary>
        <DataField("additional_insured")>
        <DataMember(Name:="AdditionalInsured", EmitDefaultValue:=False)>
        Protected m_AdditionalInsured As Boolean

        ''' <summary>
        ''' A Decimal premium.
        ''' </summary>
        <DataField("additional_insured_premium")>
        <DataMember(Name:="AdditionalInsuredPremium", EmitDefaultValue:=False)>
        Protected m_AdditionalInsuredPremium As Decimal

        <DataField("aggregatelimit_id")>
        <DataMember(Name:="AggregateLimitId", EmitDefaultValue:=False)>
        Protected m_AggregateLimitId As Integer

        ''' <summary>
        ''' A plain flag.
        ''' </summary>
        <DataField("auto_home")>
        <DataMember(Name:="AutoHome", EmitDefaultValue:=False)>
        Protected m_AutoHome As Boolean

        ''' <summary>
        ''' One of several limit ids, each in its own Integer column.
        ''' </summary>
        <DataField("autoadjustlimits_id")>
        <DataMember(Name:="AutoAdjustLimitsId", EmitDefaultValue:=False)>
        Protected m_AutoAdjustLimitsId As Integer

        <DataField("autoliabilitylimit_id")>
        <DataMember(Name:="AutoLiabilityLimitId", EmitDefaultValue:=False)>
        Protected m_AutoLiabilityLimitId As Integer

        <DataField("autouninsuredlimit_id")>
        <DataMember(Name:="AutoUninsuredLimitId", EmitDefaultValue:=False)>
        Protected m_AutoUninsuredLimitId As Integer

        ''' <summary>
        ''' The Integer bceg column is exchanged as BCEG, separate from BCEGTypeId.
        ''' </summary>
        <DataField("bceg")>
        <DataMember(Name:="BCEG", EmitDefaultValue:=False)>
        Protected m_BCEG As Integer

        ''' <summary>
        ''' The contract name BnonDwelling keeps a lower-case n after the B.
        ''' </summary>
        <DataField("bnondwelling")>
        <DataMember(Name:="BnonDwelling", EmitDefaultValue:=False)>
        Protected m_BnonDwelling As Boolean

        <DataField("builders_risk")>
        <DataMember(Name:="BuildersRisk", EmitDefaultValue:=False)>
        Protected m_BuildersRisk As Boolean

        ''' <summary>
        ''' central_burglar_alarm, burglar_alarm, burglarcentral, burglarpolice and burglarlocal are
        ''' five independent flags, each with its own column, and any combination can be stored.
        ''' </summary>
        <DataField("central_burglar_alarm")>
        <DataMember(Name:="CentralBurglarAlarm", EmitDefaultValue:=False)>
        Protected m_CentralBurglarAlarm As Boolean

        <DataField("burglar_alarm")>
        <DataMember(Name:="BurglarAlarm", EmitDefaultValue:=False)>
        Protected m_BurglarAlarm As Boolean

        <DataField("burglarcentral")>
        <DataMember(Name:="BurglarCentral", EmitDefaultValue:=False)>
        Protected m_BurglarCentral As Boolean

        <DataField("burglarpolice")>
        <DataMember(Name:="BurglarPolice", EmitDefaultValue:=False)>
        Protected m_BurglarPolice As Boolean

        <DataField("burglarlocal")>
        <DataMember(Name:="BurglarLocal", EmitDefaultValue:=False)>
        Protected m_BurglarLocal As Boolean

        ''' <summary>
        ''' Separate from wind_hail_exclusion_a, _b and _c.
        ''' </summary>
        <DataField("bwind_hail_exclusion")>
        <DataMember(Name:="BwindHailExclusion", EmitDefaultValue:=False)>
        Protected m_BwindHailExclusion As Boolean

        ''' <summary>
        ''' A Decimal amount.
        ''' </summary>
        <DataField("gross_receipts")>
        <DataMember(Name:="GrossReceipts", EmitDefaultValue:=False)>
        Protected m_GrossReceipts As Decimal

        ''' <summary>
        ''' Whole percents only. CInt(33.5) gives 34 and CInt(32.5) gives 32, because Visual Basic
        ''' rounds halves to the even integer. m_OrdLawPercent, by contrast, is Decimal.
        ''' </summary>
        <DataField("percent_ownership")>
        <DataMember(Name:="PercentOwnership", EmitDefaultValue:=False)>
        Protected m_PercentOwnership As Integer

        <DataField("occupancytype_id")>
        <DataMember(Name:="OccupancyTypeId", EmitDefaultValue:=False)>
        Protected m_OccupancyTypeId As Integer

        <DataField("propertyinteresttype_id")>
        <DataMember(Name:="PropertyInterestTypeId", EmitDefaultValue:=False)>
        Protected m_PropertyInterestTypeId As Integer

        ''' <summary>
        ''' The column num_units_id is exchanged as NumberOfUnitsId. number_of_units is a separate
        ''' Integer count.
        ''' </summary>
        <DataField("num_units_id")>
        <DataMember(Name:="NumberOfUnitsId", EmitDefaultValue:=False)>
        Protected m_NumberOfUnitsId As Integer

        ''' <summary>
        ''' Separate from square_feet.
        ''' </summary>
        <DataField("square_footage")>
        <DataMember(Name:="SquareFootage", EmitDefaultValue:=False)>
        Protected m_SquareFootage As Integer

        ''' <summary>
        ''' A flag, separate from the premium and explanation columns of the individual risk filing
        ''' group.
        ''' </summary>
        <DataField("ind_risk_filing")>
        <DataMember(Name:="IndividualRiskFiling", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFiling As Boolean

        ''' <summary>
        ''' A Decimal, separate from individual_risk_filing_premium further down.
        ''' </summary>
        <DataField("ind_risk_premium")>
        <DataMember(Name:="IndividualRiskPremium", EmitDefaultValue:=False)>
        Protected m_IndividualRiskPremium As Decimal

        ''' <summary>
        ''' Separate from lead_liability_exclusion.
        ''' </summary>
        <DataField("lead_liability")>
        <DataMember(Name:="LeadLiability", EmitDefaultValue:=False)>
        Protected m_LeadLiability As Boolean

        ''' <summary>
        ''' Text, paired by name with the Decimal type_of_exposure_premium.
        ''' </summary>
        <DataField("type_of_exposure")>
        <DataMember(Name:="TypeOfExposure", EmitDefaultValue:=False)>
        Protected m_TypeOfExposure As String

        ''' <summary>
        ''' A whole-number count.
        ''' </summary>
        <DataField("num_parcels")>
        <DataMember(Name:="NumberOfParcels", EmitDefaultValue:=False)>
        Protected m_NumberOfParcels As Integer

        ''' <summary>
        ''' A String, so leading zeros in a value such as 007 survive.
        ''' </summary>
        <DataField("linknumber")>
        <DataMember(Name:="LinkNumber", EmitDefaultValue:=False)>
        Protected m_LinkNumber As String

        ''' <summary>
        ''' Separate from the individual_risk_filing_explanantion text.
        ''' </summary>
        <DataField("ind_risk_dscr")>
        <DataMember(Name:="IndividualRiskDescription", EmitDefaultValue:=False)>
        Protected m_IndividualRiskDescription As String

        ''' <summary>
        ''' Separate from personal_liability_premium and pers_liab_terr_code.
        ''' </summary>
        <DataField("personal_liability")>
        <DataMember(Name:="PersonalLiability", EmitDefaultValue:=False)>
        Protected m_PersonalLiability As Boolean

        <DataField("designated_premises_description")>
        <DataMember(Name:="DesignatedPremisesDescription", EmitDefaultValue:=False)>
        Protected m_DesignatedPremisesDescription As String

        ''' <summary>
        ''' A flag, stored apart from its description text and its premium.
        ''' </summary>
        <DataField("designated_premises")>
        <DataMember(Name:="DesignatedPremises", EmitDefaultValue:=False)>
        Protected m_DesignatedPremises As Boolean

        ''' <summary>
        ''' A Decimal premium.
        ''' </summary>
        <DataField("designated_premises_premium")>
        <DataMember(Name:="DesignatedPremisesPremium", EmitDefaultValue:=False)>
        Protected m_DesignatedPremisesPremium As Decimal

        ''' <summary>
        ''' Separate from exclude_punitive_damage_premium.
        ''' </summary>
        <DataField("exclude_punitive_damage")>
        <DataMember(Name:="ExcludePunitiveDamage", EmitDefaultValue:=False)>
        Protected m_ExcludePunitiveDamage As Boolean

        ''' <summary>
        ''' Width and Length are Strings, while mobilehome_width and mobilehome_length are Integer
        ''' columns. Any numeric use of these two requires parsing.
        ''' </summary>
        <DataField("width")>
        <DataMember(Name:="Width", EmitDefaultValue:=False)>
        Protected m_Width As String

        <DataField("length")>
        <DataMember(Name:="Length", EmitDefaultValue:=False)>
        Protected m_Length As String

        ''' <summary>
        ''' Separate from CovbAutomaticIncreaseId.
        ''' </summary>
        <DataField("cova_automaticincrease_id")>
        <DataMember(Name:="CovaAutomaticIncreaseId", EmitDefaultValue:=False)>
        Protected m_CovaAutomaticIncreaseId As Integer

        <DataField("covb_automaticincrease_id")>
        <DataMember(Name:="CovbAutomaticIncreaseId", EmitDefaultValue:=False)>
        Protected m_CovbAutomaticIncreaseId As Integer

        ''' <summary>
        ''' Serial number text, separate from mobilehome_vin.
        ''' </summary>
        <DataField("serial_number")>
        <DataMember(Name:="SerialNumber", EmitDefaultValue:=False)>
        Protected m_SerialNumber As String

        ''' <summary>
        ''' Separate from mobilehome_model.
        ''' </summary>
        <DataField("model")>
        <DataMember(Name:="Model", EmitDefaultValue:=False)>
        Protected m_Model As String

        ''' <summary>
        ''' Separate from mobilehome_make.
        ''' </summary>
        <DataField("make")>
        <DataMember(Name:="Make", EmitDefaultValue:=False)>
        Protected m_Make As String

        ''' <summary>
        ''' The column dscr_business is exchanged as DescriptionBusiness.
        ''' </summary>
        <DataField("dscr_business")>
        <DataMember(Name:="DescriptionBusiness", EmitDefaultValue:=False)>
        Protected m_DescriptionBusiness As String

        ''' <summary>
        ''' Separate from usagetype_id.
        ''' </summary>
        <DataField("usage_id")>
        <DataMember(Name:="UsageId", EmitDefaultValue:=False)>
        Protected m_UsageId As Integer

        ''' <summary>
        ''' Separate from the lessorsliability_contractor and lessorsliability_subsidary flags.
        ''' </summary>
        <DataField("lessorsliabilitytype_id")>
        <DataMember(Name:="LessorsLiabilityTypeId", EmitDefaultValue:=False)>
        Protected m_LessorsLiabilityTypeId As Integer

        ''' <summary>
        ''' The theft installation and rate ids are four separate columns, apart from theftlimit_id.
        ''' </summary>
        <DataField("theft_limited_installationtype_id")>
        <DataMember(Name:="TheftLimitedInstallationTypeId", EmitDefaultValue:=False)>
        Protected m_TheftLimitedInstallationTypeId As Integer

        <DataField("theft_broad_installationtype_id")>
        <DataMember(Name:="TheftBroadInstallationTypeId", EmitDefaultValue:=False)>
        Protected m_TheftBroadInstallationTypeId As Integer

        <DataField("theft_limited_rate_id")>
        <DataMember(Name:="TheftLimitedRateId", EmitDefaultValue:=False)>
        Protected m_TheftLimitedRateId As Integer

        ''' <summary>
        ''' Separate from theft_limited_rate_id.
        ''' </summary>
        <DataField("theft_broad_rate_id")>
        <DataMember(Name:="TheftBroadRateId", EmitDefaultValue:=False)>
        Protected m_TheftBroadRateId As Integer

        ''' <summary>
        ''' Decimal, so a percentage such as 12.5 is stored exactly, unlike the Integer
        ''' m_PercentOwnership.
        ''' </summary>
        <DataField("ordlawpercent")>
        <DataMember(Name:="OrdLawPercent", EmitDefaultValue:=False)>
        Protected m_OrdLawPercent As Decimal

        ''' <summary>
        ''' Independent of InitialResidencePio.
        ''' </summary>
        <DataField("initial_residence_liability")>
        <DataMember(Name:="InitialResidenceLiability", EmitDefaultValue:=False)>
        Protected m_InitialResidenceLiability As Boolean

        ''' <summary>
        ''' Independent of InitialResidenceLiability.
        ''' </summary>
        <DataField("initial_residence_pio")>
        <DataMember(Name:="InitialResidencePio", EmitDefaultValue:=False)>
        Protected m_InitialResidencePio As Boolean

        ''' <summary>
        ''' Separate from occupied_daily, the vacancy dates and vacant_unoccupied_days.
        ''' </summary>
        <DataField("unoccupied")>
        <DataMember(Name:="UnOccupied", EmitDefaultValue:=False)>
        Protected m_UnOccupied As Boolean

        <DataField("trees_include_windstorm")>
        <DataMember(Name:="TreesIncludeWindstorm", EmitDefaultValue:=False)>
        Protected m_TreesIncludeWindstorm As Boolean

        ''' <summary>
        ''' A plain flag, separate from the other-structure types listed in the class's KnownType
        ''' attributes.
        ''' </summary>
        <DataField("otherstructure")>
        <DataMember(Name:="OtherStructure", EmitDefaultValue:=False)>
        Protected m_OtherStructure As Boolean

        ''' <summary>
        ''' A flag. The AdditionalInterests collection is a separate member, and nothing here keeps
        ''' the flag in step with whether that list has entries.
        ''' </summary>
        <DataField("additional_interest")>
        <DataMember(Name:="AdditionalInterest", EmitDefaultValue:=False)>
        Protected m_AdditionalInterest As Boolean

        ''' <summary>
        ''' Separate from the firecentral flag and from firealarmtype_id.
        ''' </summary>
        <DataField("central_fire_alarm")>
        <DataMember(Name:="CentralFireAlarm", EmitDefaultValue:=False)>
        Protected m_CentralFireAlarm As Boolean

        <DataField("lessorsliability_contractor")>
        <DataMember(Name:="LessorsLiabilityContractor", EmitDefaultValue:=False)>
        Protected m_LessorsLiabilityContractor As Boolean

        ''' <summary>
        ''' The contract keeps the spelling Subsidary used by its column.
        ''' </summary>
        <DataField("lessorsliability_subsidary")>
        <DataMember(Name:="LessorsLiabilitySubsidary", EmitDefaultValue:=False)>
        Protected m_LessorsLiabilitySubsidary As Boolean

        ''' <summary>
        ''' Decimal, so a fractional count such as 1.5 can be stored. number_of_stories is a
        ''' separate Integer column and numberofstoriestype_id a separate id.
        ''' </summary>
        <DataField("stories")>
        <DataMember(Name:="Stories", EmitDefaultValue:=False)>
        Protected m_Stories As Decimal

        ''' <summary>
        ''' A Decimal. No sum with NonHurricaneComponent is stored.
        ''' </summary>
        <DataField("hurricane_component")>
        <DataMember(Name:="HurricaneComponent", EmitDefaultValue:=False)>
        Protected m_HurricaneComponent As Decimal

        ''' <summary>
        ''' A Decimal, independent of HurricaneComponent.
        ''' </summary>
        <DataField("non_hurricane_component")>
        <DataMember(Name:="NonHurricaneComponent", EmitDefaultValue:=False)>
        Protected m_NonHurricaneComponent As Decimal

        <DataField("firealarmtype_id")>
        <DataMember(Name:="FireAlarmTypeId", EmitDefaultValue:=False)>
        Protected m_FireAlarmTypeId As Integer

        ''' <summary>
        ''' Separate from roofwallconnectiontype_id.
        ''' </summary>
        <DataField("hurricanewallconnectiontype_id")>
        <DataMember(Name:="HurricaneWallConnectionTypeId", EmitDefaultValue:=False)>
        Protected m_HurricaneWallConnectionTypeId As Integer

        ''' <summary>
        ''' Separate from openingprotectiontype_id.
        ''' </summary>
        <DataField("windowprotection_id")>
        <DataMember(Name:="WindowProtectionId", EmitDefaultValue:=False)>
        Protected m_WindowProtectionId As Integer

        ''' <summary>
        ''' Separate from rooftype_id.
        ''' </summary>
        <DataField("hurricanerooftype_id")>
        <DataMember(Name:="HurricaneRoofTypeId", EmitDefaultValue:=False)>
        Protected m_HurricaneRoofTypeId As Integer

        ''' <summary>
        ''' chimneys is a flag; numberofchimneystype_id further down is a separate id column.
        ''' </summary>
        <DataField("chimneys")>
        <DataMember(Name:="Chimneys", EmitDefaultValue:=False)>
        Protected m_Chimneys As Boolean

        ''' <summary>
        ''' The column dscr_occupancy is exchanged as DescriptionOccupancy.
        ''' </summary>
        <DataField("dscr_occupancy")>
        <DataMember(Name:="DescriptionOccupancy", EmitDefaultValue:=False)>
        Protected m_DescriptionOccupancy As String

        <DataField("first_class_city")>
        <DataMember(Name:="FirstClassCity", EmitDefaultValue:=False)>
        Protected m_FirstClassCity As Boolean

        <DataField("hearths")>
        <DataMember(Name:="Hearths", EmitDefaultValue:=False)>
        Protected m_Hearths As Boolean

        <DataField("pre_fab")>
        <DataMember(Name:="PreFab", EmitDefaultValue:=False)>
        Protected m_PreFab As Boolean

        ''' <summary>
        ''' Separate from premium_group_extended_coverage.
        ''' </summary>
        <DataField("premium_group_ec")>
        <DataMember(Name:="PremiumGroupEc", EmitDefaultValue:=False)>
        Protected m_PremiumGroupEc As Integer

        ''' <summary>
        ''' A String, although the hurricane amounts beside it are Decimal. Numeric use needs
        ''' parsing.
        ''' </summary>
        <DataField("hurricane_component_factor")>
        <DataMember(Name:="HurricaneComponentFactor", EmitDefaultValue:=False)>
        Protected m_HurricaneComponentFactor As String

        ''' <summary>
        ''' The contract name uses a lower-case "of", unlike NumberOfUnitsId and others. XML element
        ''' names are case-sensitive, so NumberOfFamiliesId would not bind to this member.
        ''' </summary>
        <DataField("numberoffamilies_id")>
        <DataMember(Name:="NumberofFamiliesId", EmitDefaultValue:=False)>
        Protected m_NumberofFamiliesId As Integer

        ''' <summary>
        ''' Contract and column names are matched exactly, including spelling. Existing payloads
        ''' bind to Questionaire only in this form.
        ''' </summary>
        <DataField("questionaire")>
        <DataMember(Name:="Questionaire", EmitDefaultValue:=False)>
        Protected m_Questionaire As Boolean

        <DataField("satellite_dish_exclusion")>
        <DataMember(Name:="SatelliteDishExclusion", EmitDefaultValue:=False)>
        Protected m_SatelliteDishExclusion As Boolean

        <DataField("secondary_property_surcharge")>
        <DataMember(Name:="SecondaryPropertySurcharge", EmitDefaultValue:=False)>
        Protected m_SecondaryPropertySurcharge As Boolean

        <DataField("experience_discount")>
        <DataMember(Name:="ExperienceDiscount", EmitDefaultValue:=False)>
        Protected m_ExperienceDiscount As Boolean

        ''' <summary>
        ''' Stored as an Integer id.
        ''' </summary>
        <DataField("waterdamagelimittype_id")>
        <DataMember(Name:="WaterDamageLimitTypeId", EmitDefaultValue:=False)>
        Protected m_WaterDamageLimitTypeId As Integer

        <DataField("publicprotectiontype_id")>
        <DataMember(Name:="PublicProtectionTypeId", EmitDefaultValue:=False)>
        Protected m_PublicProtectionTypeId As Integer

        ''' <summary>
        ''' Separate from the vormm_burglary flag.
        ''' </summary>
        <DataField("vormmburglary_limittype_id")>
        <DataMember(Name:="VormmBurglaryLimitTypeId", EmitDefaultValue:=False)>
        Protected m_VormmBurglaryLimitTypeId As Integer

        ''' <summary>
        ''' premium_normal is stored apart from normal_premium_cov_a, _b, _c and _pi. Each is its
        ''' own column, and no total is enforced between them in these declarations.
        ''' </summary>
        <DataField("premium_normal")>
        <DataMember(Name:="PremiumNormal", EmitDefaultValue:=False)>
        Protected m_PremiumNormal As Decimal

        ''' <summary>
        ''' A flag, separate from the Decimal replacement_cost.
        ''' </summary>
        <DataField("replacement_cost_contents")>
        <DataMember(Name:="ReplacementCostContents", EmitDefaultValue:=False)>
        Protected m_ReplacementCostContents As Boolean

        ''' <summary>
        ''' Separate from the incitylimits, inside_city and within_city_limits flags.
        ''' </summary>
        <DataField("citylimitstype_id")>
        <DataMember(Name:="CityLimitsTypeId", EmitDefaultValue:=False)>
        Protected m_CityLimitsTypeId As Integer

        ''' <summary>
        ''' A Decimal, separate from windhaildeductible.
        ''' </summary>
        <DataField("coastal_wind_deductible")>
        <DataMember(Name:="CoastalWindDeductible", EmitDefaultValue:=False)>
        Protected m_CoastalWindDeductible As Decimal

        <DataField("condorentedtype_id")>
        <DataMember(Name:="CondoRentedTypeId", EmitDefaultValue:=False)>
        Protected m_CondoRentedTypeId As Integer

        ''' <summary>
        ''' Independent of ReplacementCostContents.
        ''' </summary>
        <DataField("replacement_cost_dwelling")>
        <DataMember(Name:="ReplacementCostDwelling", EmitDefaultValue:=False)>
        Protected m_ReplacementCostDwelling As Boolean

        ''' <summary>
        ''' location_display_num and display_num are two separate Integer columns.
        ''' </summary>
        <DataField("location_display_num")>
        <DataMember(Name:="LocationDisplayNum", EmitDefaultValue:=False)>
        Protected m_LocationDisplayNum As Integer

        ''' <summary>
        ''' A Decimal, separate from windhaillimit_id.
        ''' </summary>
        <DataField("windhaildeductible")>
        <DataMember(Name:="WindHailDeductible", EmitDefaultValue:=False)>
        Protected m_WindHailDeductible As Decimal

        <DataField("debris_removal")>
        <DataMember(Name:="DebrisRemoval", EmitDefaultValue:=False)>
        Protected m_DebrisRemoval As Boolean

        <DataField("row_townhouse")>
        <DataMember(Name:="RowTownhouse", EmitDefaultValue:=False)>
        Protected m_RowTownhouse As Boolean

        <DataField("fire_resistive")>
        <DataMember(Name:="FireResistive", EmitDefaultValue:=False)>
        Protected m_FireResistive As Boolean

        ''' <summary>
        ''' Separate from the sprinklers flag and sprinklertype_id.
        ''' </summary>
        <DataField("sprinkler_system")>
        <DataMember(Name:="SprinklerSystem", EmitDefaultValue:=False)>
        Protected m_SprinklerSystem As Boolean

        ''' <summary>
        ''' local_alarms and police_firedept_alarm are separate from the firecentral, firestation
        ''' and firelocal flags further down and from firealarmtype_id. Each is its own column.
        ''' </summary>
        <DataField("local_alarms")>
        <DataMember(Name:="LocalAlarms", EmitDefaultValue:=False)>
        Protected m_LocalAlarms As Boolean

        ''' <summary>
        ''' Separate from central_fire_alarm.
        ''' </summary>
        <DataField("police_firedept_alarm")>
        <DataMember(Name:="PoliceFireDeptAlarm", EmitDefaultValue:=False)>
        Protected m_PoliceFireDeptAlarm As Boolean

        <DataField("prefdisc_stabilitytype_id")>
        <DataMember(Name:="PrefDiscStabilityTypeId", EmitDefaultValue:=False)>
        Protected m_PrefDiscStabilityTypeId As Integer

        ''' <summary>
        ''' The contract spells PrefDiscDwellingageId with a lower-case a.
        ''' </summary>
        <DataField("prefdisc_dwellingage_id")>
        <DataMember(Name:="PrefDiscDwellingageId", EmitDefaultValue:=False)>
        Protected m_PrefDiscDwellingageId As Integer

        ''' <summary>
        ''' Separate from protectionclass_id.
        ''' </summary>
        <DataField("prefdisc_protectionclass_id")>
        <DataMember(Name:="PrefDiscProtectionClassId", EmitDefaultValue:=False)>
        Protected m_PrefDiscProtectionClassId As Integer

        ''' <summary>
        ''' Separate from the Decimal replacement_cost.
        ''' </summary>
        <DataField("replacementvalue_id")>
        <DataMember(Name:="ReplacementValueId", EmitDefaultValue:=False)>
        Protected m_ReplacementValueId As Integer

        ''' <summary>
        ''' An id, separate from the Decimal windhaildeductible.
        ''' </summary>
        <DataField("windhaillimit_id")>
        <DataMember(Name:="WindHailLimitId", EmitDefaultValue:=False)>
        Protected m_WindHailLimitId As Integer

        ''' <summary>
        ''' An Integer id.
        ''' </summary>
        <DataField("sectionideductible_id")>
        <DataMember(Name:="SectionIDeductibleId", EmitDefaultValue:=False)>
        Protected m_SectionIDeductibleId As Integer

        <DataField("mobilehomeskirt_id")>
        <DataMember(Name:="MobileHomeSkirtId", EmitDefaultValue:=False)>
        Protected m_MobileHomeSkirtId As Integer

        ''' <summary>
        ''' mobilehomeeffectivedate is a separate date column from effective_date.
        ''' </summary>
        <DataField("mobilehomeeffectivedate")>
        <DataMember(Name:="MobileHomeEffectiveDate", EmitDefaultValue:=False)>
        Protected m_MobileHomeEffectiveDate As InsDateTime

        <DataField("expandedunderwriting")>
        <DataMember(Name:="ExpandedUnderwriting", EmitDefaultValue:=False)>
        Protected m_ExpandedUnderwriting As Boolean

        ''' <summary>
        ''' The four loss settlement columns, one per coverage letter, are separate Strings.
        ''' </summary>
        <DataField("losssettlementcovd")>
        <DataMember(Name:="LossSettlementCovD", EmitDefaultValue:=False)>
        Protected m_LossSettlementCovD As String

        <DataField("losssettlementcovc")>
        <DataMember(Name:="LossSettlementCovC", EmitDefaultValue:=False)>
        Protected m_LossSettlementCovC As String

        <DataField("losssettlementcovb")>
        <DataMember(Name:="LossSettlementCovB", EmitDefaultValue:=False)>
        Protected m_LossSettlementCovB As String

        ''' <summary>
        ''' Independent of the B, C and D loss settlement text.
        ''' </summary>
        <DataField("losssettlementcova")>
        <DataMember(Name:="LossSettlementCovA", EmitDefaultValue:=False)>
        Protected m_LossSettlementCovA As String

        ''' <summary>
        ''' Independent of above_ground.
        ''' </summary>
        <DataField("in_ground")>
        <DataMember(Name:="InGround", EmitDefaultValue:=False)>
        Protected m_InGround As Boolean

        <DataField("deadbolt")>
        <DataMember(Name:="Deadbolt", EmitDefaultValue:=False)>
        Protected m_Deadbolt As Boolean

        ''' <summary>
        ''' primary_heating and secondary_heating are Strings. They sit beside
        ''' primaryheatingtype_id, secondaryheatingtype_id and their other_dscr text, and all are
        ''' separate columns.
        ''' </summary>
        <DataField("secondary_heating")>
        <DataMember(Name:="SecondaryHeating", EmitDefaultValue:=False)>
        Protected m_SecondaryHeating As String

        <DataField("primary_heating")>
        <DataMember(Name:="PrimaryHeating", EmitDefaultValue:=False)>
        Protected m_PrimaryHeating As String

        ''' <summary>
        ''' Separate from lead_liability.
        ''' </summary>
        <DataField("lead_liability_exclusion")>
        <DataMember(Name:="LeadLiabilityExclusion", EmitDefaultValue:=False)>
        Protected m_LeadLiabilityExclusion As Boolean

        <DataField("special_additions")>
        <DataMember(Name:="SpecialAdditions", EmitDefaultValue:=False)>
        Protected m_SpecialAdditions As Boolean

        ''' <summary>
        ''' Independent of the B and C exclusions and of bwind_hail_exclusion.
        ''' </summary>
        <DataField("wind_hail_exclusion_a")>
        <DataMember(Name:="WindHailExclusionA", EmitDefaultValue:=False)>
        Protected m_WindHailExclusionA As Boolean

        <DataField("wind_hail_exclusion_b")>
        <DataMember(Name:="WindHailExclusionB", EmitDefaultValue:=False)>
        Protected m_WindHailExclusionB As Boolean

        ''' <summary>
        ''' Independent of the A and B exclusions.
        ''' </summary>
        <DataField("wind_hail_exclusion_c")>
        <DataMember(Name:="WindHailExclusionC", EmitDefaultValue:=False)>
        Protected m_WindHailExclusionC As Boolean

        <DataField("unitowners_specialcoverage")>
        <DataMember(Name:="UnitOwnersSpecialCoverage", EmitDefaultValue:=False)>
        Protected m_UnitOwnersSpecialCoverage As Boolean

        <DataField("dog_exclusion")>
        <DataMember(Name:="DogExclusion", EmitDefaultValue:=False)>
        Protected m_DogExclusion As Boolean

        <DataField("corporal_punishment")>
        <DataMember(Name:="CorporalPunishment", EmitDefaultValue:=False)>
        Protected m_CorporalPunishment As Boolean

        ''' <summary>
        ''' Separate from earthquake_exclusion and earthquake_zone_info.
        ''' </summary>
        <DataField("earthquake_deductible_id")>
        <DataMember(Name:="EarthquakeDeductibleId", EmitDefaultValue:=False)>
        Protected m_EarthquakeDeductibleId As Integer

        <DataField("repair_cost_endorsement")>
        <DataMember(Name:="RepairCostEndorsement", EmitDefaultValue:=False)>
        Protected m_RepairCostEndorsement As Boolean

        ''' <summary>
        ''' The overall consent-to-rate text, separate from the per-coverage A, B, C and personal
        ''' injury columns that follow.
        ''' </summary>
        <DataField("ctr_cov_eliminated")>
        <DataMember(Name:="ConsentToRateEliminatedCoverage", EmitDefaultValue:=False)>
        Protected m_ConsentToRateEliminatedCoverage As String

        ''' <summary>
        ''' The overall involved text, separate from its per-coverage columns.
        ''' </summary>
        <DataField("ctr_cov_involved")>
        <DataMember(Name:="ConsentToRateInvolvedCoverage", EmitDefaultValue:=False)>
        Protected m_ConsentToRateInvolvedCoverage As String

        ''' <summary>
        ''' One of eight per-coverage consent-to-rate Strings, each in its own column.
        ''' </summary>
        <DataField("ctr_cov_eliminated_cov_a")>
        <DataMember(Name:="ConsentToRateForEliminatedCoverageA", EmitDefaultValue:=False)>
        Protected m_ConsentToRateForEliminatedCoverageA As String

        <DataField("ctr_cov_eliminated_cov_b")>
        <DataMember(Name:="ConsentToRateForEliminatedCoverageB", EmitDefaultValue:=False)>
        Protected m_ConsentToRateForEliminatedCoverageB As String

        <DataField("ctr_cov_eliminated_cov_c")>
        <DataMember(Name:="ConsentToRateForEliminatedCoverageC", EmitDefaultValue:=False)>
        Protected m_ConsentToRateForEliminatedCoverageC As String

        <DataField("ctr_cov_eliminated_cov_pi")>
        <DataMember(Name:="ConsentToRateForEliminatedCoveragePersonalInjury", EmitDefaultValue:=False)>
        Protected m_ConsentToRateForEliminatedCoveragePersonalInjury As String

        <DataField("ctr_cov_involved_cov_a")>
        <DataMember(Name:="ConsentToRateForInvolvedCoverageA", EmitDefaultValue:=False)>
        Protected m_ConsentToRateForInvolvedCoverageA As String

        <DataField("ctr_cov_involved_cov_b")>
        <DataMember(Name:="ConsentToRateForInvolvedCoverageB", EmitDefaultValue:=False)>
        Protected m_ConsentToRateForInvolvedCoverageB As String

        <DataField("ctr_cov_involved_cov_c")>
        <DataMember(Name:="ConsentToRateForInvolvedCoverageC", EmitDefaultValue:=False)>
        Protected m_ConsentToRateForInvolvedCoverageC As String

        ''' <summary>
        ''' The contract spells out PersonalInjury where the column uses pi.
        ''' </summary>
        <DataField("ctr_cov_involved_cov_pi")>
        <DataMember(Name:="ConsentToRateForInvolvedCoveragePersonalInjury", EmitDefaultValue:=False)>
        Protected m_ConsentToRateForInvolvedCoveragePersonalInjury As String

        ''' <summary>
        ''' The contract spells out PersonalInjury where the column uses pi.
        ''' </summary>
        <DataField("individual_risk_filing_pi_explanation")>
        <DataMember(Name:="IndividualRiskFilingPersonalInjuryExplanation", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingPersonalInjuryExplanation As String

        ''' <summary>
        ''' Readers of the payload match the contract name letter for letter. It has to stay exactly
        ''' as spelled here, even where that differs from the neighbouring names.
        ''' </summary>
        <DataField("individual_risk_filing_a_explanation")>
        <DataMember(Name:="IndividualRiskFilingAExplanantion", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingAExplanantion As String

        ''' <summary>
        ''' A String, so a class code keeps any leading zeros.
        ''' </summary>
        <DataField("minesubsidence_classcode")>
        <DataMember(Name:="MineSubsidenceClassCode", EmitDefaultValue:=False)>
        Protected m_MineSubsidenceClassCode As String

        ''' <summary>
        ''' Independent of the A and C explanations.
        ''' </summary>
        <DataField("individual_risk_filing_b_explanation")>
        <DataMember(Name:="IndividualRiskFilingBExplanation", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingBExplanation As String

        <DataField("individual_risk_filing_c_explanation")>
        <DataMember(Name:="IndividualRiskFilingCExplanation", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingCExplanation As String

        <DataField("individual_risk_filing_wind_hail_a_explanation")>
        <DataMember(Name:="IndividualRiskFilingWindHailAExplanation", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingWindHailAExplanation As String

        <DataField("individual_risk_filing_wind_hail_b_explanation")>
        <DataMember(Name:="IndividualRiskFilingWindHailBExplanation", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingWindHailBExplanation As String

        ''' <summary>
        ''' Separate from the wind hail C premium.
        ''' </summary>
        <DataField("individual_risk_filing_wind_hail_c_explanation")>
        <DataMember(Name:="IndividualRiskFilingWindHailCExplanation", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingWindHailCExplanation As String

        ''' <summary>
        ''' The individual risk filing premiums are separate Decimal columns. No total is derived
        ''' from them.
        ''' </summary>
        <DataField("individual_risk_filing_pi_premium")>
        <DataMember(Name:="IndividualRiskFilingPersonalInjuryPremium", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingPersonalInjuryPremium As Decimal

        <DataField("individual_risk_filing_wind_hail_a_premium")>
        <DataMember(Name:="IndividualRiskFilingWindHailAPremium", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingWindHailAPremium As Decimal

        <DataField("individual_risk_filing_wind_hail_b_premium")>
        <DataMember(Name:="IndividualRiskFilingWindHailBPremium", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingWindHailBPremium As Decimal

        <DataField("individual_risk_filing_wind_hail_c_premium")>
        <DataMember(Name:="IndividualRiskFilingWindHailCPremium", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingWindHailCPremium As Decimal

        <DataField("individual_risk_filing_a_premium")>
        <DataMember(Name:="IndividualRiskFilingAPremium", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingAPremium As Decimal

        <DataField("individual_risk_filing_b_premium")>
        <DataMember(Name:="IndividualRiskFilingBPremium", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingBPremium As Decimal

        ''' <summary>
        ''' Separate from individual_risk_filing_premium.
        ''' </summary>
        <DataField("individual_risk_filing_c_premium")>
        <DataMember(Name:="IndividualRiskFilingCPremium", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingCPremium As Decimal

        ''' <summary>
        ''' The consent-to-rate explanations and premiums are separate columns, one per coverage.
        ''' </summary>
        <DataField("consenttorate_pi_explanation")>
        <DataMember(Name:="ConsentToRatePersonalInjuryExplanation", EmitDefaultValue:=False)>
        Protected m_ConsentToRatePersonalInjuryExplanation As String

        <DataField("consenttorate_a_explanation")>
        <DataMember(Name:="ConsentToRateAExplanation", EmitDefaultValue:=False)>
        Protected m_ConsentToRateAExplanation As String

        <DataField("consenttorate_b_explanation")>
        <DataMember(Name:="ConsentToRateBExplanation", EmitDefaultValue:=False)>
        Protected m_ConsentToRateBExplanation As String

        <DataField("consenttorate_c_explanation")>
        <DataMember(Name:="ConsentToRateCExplanation", EmitDefaultValue:=False)>
        Protected m_ConsentToRateCExplanation As String

        <DataField("consenttorate_a_premium")>
        <DataMember(Name:="ConsentToRateAPremium", EmitDefaultValue:=False)>
        Protected m_ConsentToRateAPremium As Decimal

        <DataField("consenttorate_pi_premium")>
        <DataMember(Name:="ConsentToRatePersonalInjuryPremium", EmitDefaultValue:=False)>
        Protected m_ConsentToRatePersonalInjuryPremium As Decimal

        <DataField("consenttorate_b_premium")>
        <DataMember(Name:="ConsentToRateBPremium", EmitDefaultValue:=False)>
        Protected m_ConsentToRateBPremium As Decimal

        <DataField("consenttorate_c_premium")>
        <DataMember(Name:="ConsentToRateCPremium", EmitDefaultValue:=False)>
        Protected m_ConsentToRateCPremium As Decimal

        ''' <summary>
        ''' The overall premium, separate from the per-coverage amounts. No sum is enforced.
        ''' </summary>
        <DataField("consenttorate_premium")>
        <DataMember(Name:="ConsentToRatePremium", EmitDefaultValue:=False)>
        Protected m_ConsentToRatePremium As Decimal

        ''' <summary>
        ''' The overall explanation text.
        ''' </summary>
        <DataField("consenttorate_explanation")>
        <DataMember(Name:="ConsentToRateExplanation", EmitDefaultValue:=False)>
        Protected m_ConsentToRateExplanation As String

        <DataField("special_large_deductible")>
        <DataMember(Name:="SpecialLargeDeductible", EmitDefaultValue:=False)>
        Protected m_SpecialLargeDeductible As Boolean

        ''' <summary>
        ''' Separate from the week and month rental counts. Nothing converts one into another.
        ''' </summary>
        <DataField("number_of_days_rented")>
        <DataMember(Name:="NumberOfDaysRented", EmitDefaultValue:=False)>
        Protected m_NumberOfDaysRented As Integer

        <DataField("number_of_employees")>
        <DataMember(Name:="NumberOfEmployees", EmitDefaultValue:=False)>
        Protected m_NumberOfEmployees As Integer

        ''' <summary>
        ''' Payroll is an Integer, so it holds whole units only, up to 2,147,483,647. A fractional
        ''' amount loses its fraction on conversion. CInt rounds halves to even, so 1234.5 gives
        ''' 1234 and 1235.5 gives 1236.
        ''' </summary>
        <DataField("payroll")>
        <DataMember(Name:="Payroll", EmitDefaultValue:=False)>
        Protected m_Payroll As Integer

        <DataField("primary_with_cic")>
        <DataMember(Name:="PrimaryWithCic", EmitDefaultValue:=False)>
        Protected m_PrimaryWithCic As Boolean

        ''' <summary>
        ''' Free text.
        ''' </summary>
        <DataField("school_system")>
        <DataMember(Name:="SchoolSystem", EmitDefaultValue:=False)>
        Protected m_SchoolSystem As String

        ''' <summary>
        ''' Exterior paint, roof, heating, plumbing and wiring each have two Integer columns and two
        ''' check flags. No rule here stops both the complete and partial flags being True.
        ''' </summary>
        <DataField("extpaint_complete")>
        <DataMember(Name:="ExteriorPaintComplete", EmitDefaultValue:=False)>
        Protected m_ExteriorPaintComplete As Integer

        ''' <summary>
        ''' An Integer, separate from extpaint_complete.
        ''' </summary>
        <DataField("extpaint")>
        <DataMember(Name:="ExteriorPaint", EmitDefaultValue:=False)>
        Protected m_ExteriorPaint As Integer

        ''' <summary>
        ''' Independent of ExteriorPaintPartialCheck.
        ''' </summary>
        <DataField("extpaint_complete_chk")>
        <DataMember(Name:="ExteriorPaintCompleteCheck", EmitDefaultValue:=False)>
        Protected m_ExteriorPaintCompleteCheck As Boolean

        <DataField("extpaint_partial_chk")>
        <DataMember(Name:="ExteriorPaintPartialCheck", EmitDefaultValue:=False)>
        Protected m_ExteriorPaintPartialCheck As Boolean

        ''' <summary>
        ''' An Integer, separate from the roof column.
        ''' </summary>
        <DataField("roof_complete")>
        <DataMember(Name:="RoofComplete", EmitDefaultValue:=False)>
        Protected m_RoofComplete As Integer

        <DataField("roof")>
        <DataMember(Name:="Roof", EmitDefaultValue:=False)>
        Protected m_Roof As Integer

        ''' <summary>
        ''' Separate from structuretype_id.
        ''' </summary>
        <DataField("structureusage_id")>
        <DataMember(Name:="StructureUsageId", EmitDefaultValue:=False)>
        Protected m_StructureUsageId As Integer

        ''' <summary>
        ''' Free text beside structureusage_id.
        ''' </summary>
        <DataField("structureusage_dscr")>
        <DataMember(Name:="StructureUsageDescription", EmitDefaultValue:=False)>
        Protected m_StructureUsageDescription As String

        ''' <summary>
        ''' Independent of RoofPartialCheck.
        ''' </summary>
        <DataField("roof_complete_chk")>
        <DataMember(Name:="RoofCompleteCheck", EmitDefaultValue:=False)>
        Protected m_RoofCompleteCheck As Boolean

        <DataField("roof_partial_chk")>
        <DataMember(Name:="RoofPartialCheck", EmitDefaultValue:=False)>
        Protected m_RoofPartialCheck As Boolean

        ''' <summary>
        ''' An Integer, separate from the heating column.
        ''' </summary>
        <DataField("heating_complete")>
        <DataMember(Name:="HeatingComplete", EmitDefaultValue:=False)>
        Protected m_HeatingComplete As Integer

        <DataField("heating")>
        <DataMember(Name:="Heating", EmitDefaultValue:=False)>
        Protected m_Heating As Integer

        ''' <summary>
        ''' Independent of HeatingPartialCheck.
        ''' </summary>
        <DataField("heating_complete_chk")>
        <DataMember(Name:="HeatingCompleteCheck", EmitDefaultValue:=False)>
        Protected m_HeatingCompleteCheck As Boolean

        <DataField("heating_partial_chk")>
        <DataMember(Name:="HeatingPartialCheck", EmitDefaultValue:=False)>
        Protected m_HeatingPartialCheck As Boolean

        ''' <summary>
        ''' An Integer, separate from the plumbing column.
        ''' </summary>
        <DataField("plumbing_complete")>
        <DataMember(Name:="PlumbingComplete", EmitDefaultValue:=False)>
        Protected m_PlumbingComplete As Integer

        <DataField("plumbing")>
        <DataMember(Name:="Plumbing", EmitDefaultValue:=False)>
        Protected m_Plumbing As Integer

        ''' <summary>
        ''' Independent of PlumbingPartialCheck.
        ''' </summary>
        <DataField("plumbing_complete_chk")>
        <DataMember(Name:="PlumbingCompleteCheck", EmitDefaultValue:=False)>
        Protected m_PlumbingCompleteCheck As Boolean

        <DataField("plumbing_partial_chk")>
        <DataMember(Name:="PlumbingPartialCheck", EmitDefaultValue:=False)>
        Protected m_PlumbingPartialCheck As Boolean

        ''' <summary>
        ''' An Integer, separate from the wiring column.
        ''' </summary>
        <DataField("wiring_complete")>
        <DataMember(Name:="WiringComplete", EmitDefaultValue:=False)>
        Protected m_WiringComplete As Integer

        <DataField("wiring")>
        <DataMember(Name:="Wiring", EmitDefaultValue:=False)>
        Protected m_Wiring As Integer

        ''' <summary>
        ''' Independent of WiringPartialCheck.
        ''' </summary>
        <DataField("wiring_complete_chk")>
        <DataMember(Name:="WiringCompleteCheck", EmitDefaultValue:=False)>
        Protected m_WiringCompleteCheck As Boolean

        <DataField("wiring_partial_chk")>
        <DataMember(Name:="WiringPartialCheck", EmitDefaultValue:=False)>
        Protected m_WiringPartialCheck As Boolean

        ''' <summary>
        ''' A whole-number count, separate from num_units_id.
        ''' </summary>
        <DataField("number_of_units")>
        <DataMember(Name:="NumberOfUnits", EmitDefaultValue:=False)>
        Protected m_NumberOfUnits As Integer

        ''' <summary>
        ''' inside_protected_area and inside_fire_district are independent flags, separate from each
        ''' other and from the fire district name and id columns.
        ''' </summary>
        <DataField("inside_protected_area")>
        <DataMember(Name:="InsideProtectedArea", EmitDefaultValue:=False)>
        Protected m_InsideProtectedArea As Boolean

        ''' <summary>
        ''' Independent of InsideProtectedArea.
        ''' </summary>
        <DataField("inside_fire_district")>
        <DataMember(Name:="InsideFireDistrict", EmitDefaultValue:=False)>
        Protected m_InsideFireDistrict As Boolean

        ''' <summary>
        ''' A Decimal amount. It is separate from rebuild_cost, from the two replacement_cost_*
        ''' flags, and from ReplacementCostEstimate, which has no column.
        ''' </summary>
        <DataField("replacement_cost")>
        <DataMember(Name:="ReplacementCost", EmitDefaultValue:=False)>
        Protected m_ReplacementCost As Decimal

        ''' <summary>
        ''' The prorata amounts per coverage are separate Decimals, apart from irf_prorata.
        ''' </summary>
        <DataField("irf_prorata_cov_a")>
        <DataMember(Name:="IrfProrataCovA", EmitDefaultValue:=False)>
        Protected m_IrfProrataCovA As Decimal

        <DataField("irf_prorata_cov_b")>
        <DataMember(Name:="IrfProrataCovB", EmitDefaultValue:=False)>
        Protected m_IrfProrataCovB As Decimal

        <DataField("irf_prorata_cov_c")>
        <DataMember(Name:="IrfProrataCovC", EmitDefaultValue:=False)>
        Protected m_IrfProrataCovC As Decimal

        ''' <summary>
        ''' The contract spells out PersonalInjury where the column uses pi.
        ''' </summary>
        <DataField("irf_prorata_cov_pi")>
        <DataMember(Name:="IrfProrataCovPersonalInjury", EmitDefaultValue:=False)>
        Protected m_IrfProrataCovPersonalInjury As Decimal

        <DataField("irf_prorata_wind_hail_a")>
        <DataMember(Name:="IrfProrataWindHailA", EmitDefaultValue:=False)>
        Protected m_IrfProrataWindHailA As Decimal

        <DataField("irf_prorata_wind_hail_b")>
        <DataMember(Name:="IrfProrataWindHailB", EmitDefaultValue:=False)>
        Protected m_IrfProrataWindHailB As Decimal

        ''' <summary>
        ''' Independent of the A and B wind hail prorata amounts.
        ''' </summary>
        <DataField("irf_prorata_wind_hail_c")>
        <DataMember(Name:="IrfProrataWindHailC", EmitDefaultValue:=False)>
        Protected m_IrfProrataWindHailC As Decimal

        ''' <summary>
        ''' mobilehomeskirt, mobilehomeskirt_id and mobilehomeskirttype_id are three separate
        ''' Integer columns.
        ''' </summary>
        <DataField("mobilehomeskirt")>
        <DataMember(Name:="MobileHomeSkirt", EmitDefaultValue:=False)>
        Protected m_MobileHomeSkirt As Integer

        ''' <summary>
        ''' The year is held as a String here, separate from the Integer mobilehome_year_built, and
        ''' the two can differ.
        ''' </summary>
        <DataField("mobilehomeyear")>
        <DataMember(Name:="MobileHomeYear", EmitDefaultValue:=False)>
        Protected m_MobileHomeYear As String

        ''' <summary>
        ''' Separate from mobilehome_cost_new; both are Decimal columns.
        ''' </summary>
        <DataField("costnew")>
        <DataMember(Name:="CostNew", EmitDefaultValue:=False)>
        Protected m_CostNew As Decimal

        ''' <summary>
        ''' Separate from mobilehometiedowntype_id; each has its own column.
        ''' </summary>
        <DataField("tiedowntype_id")>
        <DataMember(Name:="TieDownTypeId", EmitDefaultValue:=False)>
        Protected m_TieDownTypeId As Integer

        ''' <summary>
        ''' An Integer id.
        ''' </summary>
        <DataField("doortype_id")>
        <DataMember(Name:="DoorTypeId", EmitDefaultValue:=False)>
        Protected m_DoorTypeId As Integer

        ''' <summary>
        ''' Separate from prefdisc_stabilitytype_id.
        ''' </summary>
        <DataField("stabilitytype_id")>
        <DataMember(Name:="StabilityTypeId", EmitDefaultValue:=False)>
        Protected m_StabilityTypeId As Integer

        ''' <summary>
        ''' Independent of SmokeDetector.
        ''' </summary>
        <DataField("fire_extinguisher")>
        <DataMember(Name:="FireExtinguisher", EmitDefaultValue:=False)>
        Protected m_FireExtinguisher As Boolean

        <DataField("smoke_detector")>
        <DataMember(Name:="SmokeDetector", EmitDefaultValue:=False)>
        Protected m_SmokeDetector As Boolean

        <DataField("non_smoker")>
        <DataMember(Name:="NonSmoker", EmitDefaultValue:=False)>
        Protected m_NonSmoker As Boolean

        <DataField("maturity_discount")>
        <DataMember(Name:="MaturityDiscount", EmitDefaultValue:=False)>
        Protected m_MaturityDiscount As Boolean

        ''' <summary>
        ''' Separate from the theft rate and installation ids.
        ''' </summary>
        <DataField("theftlimit_id")>
        <DataMember(Name:="TheftLimitId", EmitDefaultValue:=False)>
        Protected m_TheftLimitId As Integer

        ''' <summary>
        ''' Separate from vormmburglary_limittype_id.
        ''' </summary>
        <DataField("vormm_burglary")>
        <DataMember(Name:="VormmBurglary", EmitDefaultValue:=False)>
        Protected m_VormmBurglary As Boolean

        ''' <summary>
        ''' Whole feet only, as an Integer.
        ''' </summary>
        <DataField("feet_to_fire_hydrant")>
        <DataMember(Name:="FeetToFireHydrant", EmitDefaultValue:=False)>
        Protected m_FeetToFireHydrant As Integer

        ''' <summary>
        ''' Decimal, so fractional miles such as 2.5 are stored exactly. firestationdistance is a
        ''' separate Integer column.
        ''' </summary>
        <DataField("miles_to_fire_station")>
        <DataMember(Name:="MilesToFireStation", EmitDefaultValue:=False)>
        Protected m_MilesToFireStation As Decimal

        ''' <summary>
        ''' Separate from dwellinglocationtype_id.
        ''' </summary>
        <DataField("dwellingtype_id")>
        <DataMember(Name:="DwellingTypeId", EmitDefaultValue:=False)>
        Protected m_DwellingTypeId As Integer

        <DataField("dwellinguse_id")>
        <DataMember(Name:="DwellingUseId", EmitDefaultValue:=False)>
        Protected m_DwellingUseId As Integer

        ''' <summary>
        ''' The firecentral, firestation and firelocal flags are independent of one another.
        ''' </summary>
        <DataField("firecentral")>
        <DataMember(Name:="FireCentral", EmitDefaultValue:=False)>
        Protected m_FireCentral As Boolean

        <DataField("firestation")>
        <DataMember(Name:="FireStation", EmitDefaultValue:=False)>
        Protected m_FireStation As Boolean

        <DataField("firelocal")>
        <DataMember(Name:="FireLocal", EmitDefaultValue:=False)>
        Protected m_FireLocal As Boolean

        ''' <summary>
        ''' Separate from sprinkler_system and sprinklertype_id.
        ''' </summary>
        <DataField("sprinklers")>
        <DataMember(Name:="Sprinklers", EmitDefaultValue:=False)>
        Protected m_Sprinklers As Boolean

        <DataField("dayemployees")>
        <DataMember(Name:="DayEmployees", EmitDefaultValue:=False)>
        Protected m_DayEmployees As Boolean

        <DataField("doorman")>
        <DataMember(Name:="Doorman", EmitDefaultValue:=False)>
        Protected m_Doorman As Boolean

        <DataField("livein")>
        <DataMember(Name:="Livein", EmitDefaultValue:=False)>
        Protected m_Livein As Boolean

        ''' <summary>
        ''' Separate from occupied_daily.
        ''' </summary>
        <DataField("daytime_occupancy")>
        <DataMember(Name:="DaytimeOccupancy", EmitDefaultValue:=False)>
        Protected m_DaytimeOccupancy As Boolean

        ''' <summary>
        ''' Free text.
        ''' </summary>
        <DataField("remarks")>
        <DataMember(Name:="Remarks", EmitDefaultValue:=False)>
        Protected m_Remarks As String

        ''' <summary>
        ''' incitylimits, inside_city, within_city_limits and citylimitstype_id are four separate
        ''' fields with four separate columns, and they can disagree. Code that needs city-limit
        ''' status depends on which one it reads.
        ''' </summary>
        <DataField("incitylimits")>
        <DataMember(Name:="IncityLimits", EmitDefaultValue:=False)>
        Protected m_IncityLimits As Boolean

        ''' <summary>
        ''' A String, separate from unitfloortype_id, so a floor label need not be numeric.
        ''' </summary>
        <DataField("floornumber")>
        <DataMember(Name:="FloorNumber", EmitDefaultValue:=False)>
        Protected m_FloorNumber As String

        ''' <summary>
        ''' Free text, separate from constructiontype_id.
        ''' </summary>
        <DataField("constdescription")>
        <DataMember(Name:="ConstructionDescription", EmitDefaultValue:=False)>
        Protected m_ConstructionDescription As String

        ''' <summary>
        ''' EmitDefaultValue is True here, so False is written out instead of being dropped, and the
        ''' payload always states Owns. Readers of the payload see an explicit False rather than a
        ''' missing element.
        ''' </summary>
        <DataField("owns")>
        <DataMember(Name:="Owns", EmitDefaultValue:=True)>
        Protected m_Owns As Boolean

        ''' <summary>
        ''' The stat_territory column holds an Integer that is exchanged as StatisticalTerritoryId.
        ''' </summary>
        <DataField("stat_territory")>
        <DataMember(Name:="StatisticalTerritoryId", EmitDefaultValue:=False)>
        Protected m_StatisticalTerritoryId As Integer

        ''' <summary>
        ''' Separate from occupancytype_id.
        ''' </summary>
        <DataField("occupancystatus_id")>
        <DataMember(Name:="OccupancyStatusId", EmitDefaultValue:=False)>
        Protected m_OccupancyStatusId As Integer

        ''' <summary>
        ''' One of the separate city-limit fields.
        ''' </summary>
        <DataField("inside_city")>
        <DataMember(Name:="InsideCity", EmitDefaultValue:=False)>
        Protected m_InsideCity As Boolean

        ''' <summary>
        ''' The per-coverage normal premiums are separate Decimals.
        ''' </summary>
        <DataField("normal_premium_cov_a")>
        <DataMember(Name:="NormalPremiumCovA", EmitDefaultValue:=False)>
        Protected m_NormalPremiumCovA As Decimal

        <DataField("normal_premium_cov_b")>
        <DataMember(Name:="NormalPremiumCovB", EmitDefaultValue:=False)>
        Protected m_NormalPremiumCovB As Decimal

        <DataField("normal_premium_cov_c")>
        <DataMember(Name:="NormalPremiumCovC", EmitDefaultValue:=False)>
        Protected m_NormalPremiumCovC As Decimal

        ''' <summary>
        ''' The contract ends in Pi, matching the column's pi.
        ''' </summary>
        <DataField("normal_premium_cov_pi")>
        <DataMember(Name:="NormalPremiumCovPi", EmitDefaultValue:=False)>
        Protected m_NormalPremiumCovPi As Decimal

        ''' <summary>
        ''' Free text.
        ''' </summary>
        <DataField("updatedescription")>
        <DataMember(Name:="UpdateDescription", EmitDefaultValue:=False)>
        Protected m_UpdateDescription As String

        ''' <summary>
        ''' Separate from earthquake_deductible_id.
        ''' </summary>
        <DataField("earthquake_exclusion")>
        <DataMember(Name:="EarthquakeExclusion", EmitDefaultValue:=False)>
        Protected m_EarthquakeExclusion As Boolean

        ''' <summary>
        ''' Separate from location_display_num.
        ''' </summary>
        <DataField("display_num")>
        <DataMember(Name:="DisplayNum", EmitDefaultValue:=False)>
        Protected m_DisplayNum As Integer

        ''' <summary>
        ''' Separate from the daycare count and description columns.
        ''' </summary>
        <DataField("day_care_surcharge")>
        <DataMember(Name:="DayCareSurcharge", EmitDefaultValue:=False)>
        Protected m_DayCareSurcharge As Boolean

        ''' <summary>
        ''' Separate from mobilehomeeffectivedate.
        ''' </summary>
        <DataField("effective_date")>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As InsDateTime

        <DataField("empty_nest")>
        <DataMember(Name:="EmptyNest", EmitDefaultValue:=False)>
        Protected m_EmptyNest As Boolean

        ''' <summary>
        ''' Separate from the exclude_punitive_damage flag.
        ''' </summary>
        <DataField("exclude_punitive_damage_premium")>
        <DataMember(Name:="ExcludePunitiveDamagePremium", EmitDefaultValue:=False)>
        Protected m_ExcludePunitiveDamagePremium As Decimal

        ''' <summary>
        ''' The three hurricane ids are separate Integer columns.
        ''' </summary>
        <DataField("hurricaneinternalpressure_id")>
        <DataMember(Name:="HurricaneInternalPressureId", EmitDefaultValue:=False)>
        Protected m_HurricaneInternalPressureId As Integer

        <DataField("hurricaneterritoryexposure_id")>
        <DataMember(Name:="HurricaneTerritoryExposureId", EmitDefaultValue:=False)>
        Protected m_HurricaneTerritoryExposureId As Integer

        <DataField("hurricanewindspeed_id")>
        <DataMember(Name:="HurricaneWindspeedId", EmitDefaultValue:=False)>
        Protected m_HurricaneWindspeedId As Integer

        ''' <summary>
        ''' Separate from ind_risk_premium.
        ''' </summary>
        <DataField("individual_risk_filing_premium")>
        <DataMember(Name:="IndividualRiskFilingPremium", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingPremium As Decimal

        ''' <summary>
        ''' The contract name and the column name share this spelling. Readers match the Name text
        ''' exactly, so keep it as written.
        ''' </summary>
        <DataField("individual_risk_filing_explanantion")>
        <DataMember(Name:="IndividualRiskFilingExplanantion", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFilingExplanantion As String

        ''' <summary>
        ''' Separate from the per-coverage prorata amounts.
        ''' </summary>
        <DataField("irf_prorata")>
        <DataMember(Name:="IrfProrata", EmitDefaultValue:=False)>
        Protected m_IrfProrata As Decimal

        ''' <summary>
        ''' Separate from rct_last_date.
        ''' </summary>
        <DataField("last_cost_estimator_date")>
        <DataMember(Name:="LastCostEstimatorDate", EmitDefaultValue:=False)>
        Protected m_LastCostEstimatorDate As InsDateTime

        ''' <summary>
        ''' Independent of LastCostEstimatorDate.
        ''' </summary>
        <DataField("last_inspection_date")>
        <DataMember(Name:="LastInspectionDate", EmitDefaultValue:=False)>
        Protected m_LastInspectionDate As InsDateTime

        ''' <summary>
        ''' Text, separate from the Integer park number.
        ''' </summary>
        <DataField("mobilehomeparkname")>
        <DataMember(Name:="MobileHomeParkName", EmitDefaultValue:=False)>
        Protected m_MobileHomeParkName As String

        <DataField("mold_exclusion")>
        <DataMember(Name:="MoldExclusion", EmitDefaultValue:=False)>
        Protected m_MoldExclusion As Boolean

        ''' <summary>
        ''' Independent of NumberOfDriversUnder25.
        ''' </summary>
        <DataField("number_of_drivers_excluded")>
        <DataMember(Name:="NumberOfDriversExcluded", EmitDefaultValue:=False)>
        Protected m_NumberOfDriversExcluded As Integer

        <DataField("number_of_drivers_under25")>
        <DataMember(Name:="NumberOfDriversUnder25", EmitDefaultValue:=False)>
        Protected m_NumberOfDriversUnder25 As Integer

        ''' <summary>
        ''' Whole stories only. It is kept apart from the Decimal stories column, and the two can
        ''' disagree.
        ''' </summary>
        <DataField("number_of_stories")>
        <DataMember(Name:="NumberOfStories", EmitDefaultValue:=False)>
        Protected m_NumberOfStories As Integer

        ''' <summary>
        ''' An id, separate from both story counts.
        ''' </summary>
        <DataField("numberofstoriestype_id")>
        <DataMember(Name:="NumberOfStoriesTypeId", EmitDefaultValue:=False)>
        Protected m_NumberOfStoriesTypeId As Integer

        ''' <summary>
        ''' A whole-number count.
        ''' </summary>
        <DataField("number_of_vehicles")>
        <DataMember(Name:="NumberOfVehicles", EmitDefaultValue:=False)>
        Protected m_NumberOfVehicles As Integer

        <DataField("number_of_watercraft")>
        <DataMember(Name:="NumberOfWatercraft", EmitDefaultValue:=False)>
        Protected m_NumberOfWatercraft As Integer

        ''' <summary>
        ''' Separate from the day and month rental counts.
        ''' </summary>
        <DataField("number_of_weeks_rented")>
        <DataMember(Name:="NumberOfWeeksRented", EmitDefaultValue:=False)>
        Protected m_NumberOfWeeksRented As Integer

        ''' <summary>
        ''' A String, unlike the Integer number_of_apartments. Arithmetic needs parsing first, and
        ''' text that is not a number will not parse.
        ''' </summary>
        <DataField("numberofapts")>
        <DataMember(Name:="NumberOfApts", EmitDefaultValue:=False)>
        Protected m_NumberOfApts As String

        ''' <summary>
        ''' A Decimal amount.
        ''' </summary>
        <DataField("other_than_wind")>
        <DataMember(Name:="OtherThanWind", EmitDefaultValue:=False)>
        Protected m_OtherThanWind As Decimal

        ''' <summary>
        ''' Separate from the personal_liability flag.
        ''' </summary>
        <DataField("personal_liability_premium")>
        <DataMember(Name:="PersonalLiabilityPremium", EmitDefaultValue:=False)>
        Protected m_PersonalLiabilityPremium As Decimal

        <DataField("preferred_risk")>
        <DataMember(Name:="PreferredRisk", EmitDefaultValue:=False)>
        Protected m_PreferredRisk As Boolean

        ''' <summary>
        ''' A String, so letters and leading zeros are kept.
        ''' </summary>
        <DataField("primary_policy_number")>
        <DataMember(Name:="PrimaryPolicyNumber", EmitDefaultValue:=False)>
        Protected m_PrimaryPolicyNumber As String

        <DataField("renovation_waiver_chk")>
        <DataMember(Name:="RenovationWaiverCheck", EmitDefaultValue:=False)>
        Protected m_RenovationWaiverCheck As Boolean

        ''' <summary>
        ''' Separate from roofdeckattachmenttype_id, although the names differ only by type.
        ''' </summary>
        <DataField("roofdeckattachment_id")>
        <DataMember(Name:="RoofDeckAttachmentId", EmitDefaultValue:=False)>
        Protected m_RoofDeckAttachmentId As Integer

        ''' <summary>
        ''' An Integer id.
        ''' </summary>
        <DataField("roofdeckconstruction_id")>
        <DataMember(Name:="RoofDeckConstructionId", EmitDefaultValue:=False)>
        Protected m_RoofDeckConstructionId As Integer

        ''' <summary>
        ''' An independent flag.
        ''' </summary>
        <DataField("secondarywaterresistanceflag")>
        <DataMember(Name:="SecondaryWaterResistanceFlag", EmitDefaultValue:=False)>
        Protected m_SecondaryWaterResistanceFlag As Boolean

        ''' <summary>
        ''' A Decimal, paired by name with the type_of_exposure text.
        ''' </summary>
        <DataField("type_of_exposure_premium")>
        <DataMember(Name:="TypeOfExposurePremium", EmitDefaultValue:=False)>
        Protected m_TypeOfExposurePremium As Decimal

        ''' <summary>
        ''' Separate from windbornedebrisregion.
        ''' </summary>
        <DataField("windbornedebrisflag")>
        <DataMember(Name:="WindBorneDebrisFlag", EmitDefaultValue:=False)>
        Protected m_WindBorneDebrisFlag As Boolean

        ''' <summary>
        ''' Separate from the other premium group columns.
        ''' </summary>
        <DataField("wind_premium_group")>
        <DataMember(Name:="WindPremiumGroup", EmitDefaultValue:=False)>
        Protected m_WindPremiumGroup As Integer

        <DataField("windhail_resistant")>
        <DataMember(Name:="WindHailResistant", EmitDefaultValue:=False)>
        Protected m_WindHailResistant As Boolean

        ''' <summary>
        ''' An Integer id.
        ''' </summary>
        <DataField("windpooltype_id")>
        <DataMember(Name:="WindPoolTypeId", EmitDefaultValue:=False)>
        Protected m_WindPoolTypeId As Integer

        <DataField("windprotectivedevicestype_id")>
        <DataMember(Name:="WindProtectiveDevicesTypeId", EmitDefaultValue:=False)>
        Protected m_WindProtectiveDevicesTypeId As Integer

        ''' <summary>
        ''' Separate from the day and week rental counts.
        ''' </summary>
        <DataField("number_of_months_rented")>
        <DataMember(Name:="NumberOfMonthsRented", EmitDefaultValue:=False)>
        Protected m_NumberOfMonthsRented As Integer

        ''' <summary>
        ''' An Integer count, beside the daycare text columns.
        ''' </summary>
        <DataField("day_care_number_of_persons")>
        <DataMember(Name:="DaycareNumberOfPersons", EmitDefaultValue:=False)>
        Protected m_DaycareNumberOfPersons As Integer

        <DataField("day_care_description")>
        <DataMember(Name:="DaycareDescription", EmitDefaultValue:=False)>
        Protected m_DaycareDescription As String

        ''' <summary>
        ''' Separate from DaycareDescription.
        ''' </summary>
        <DataField("day_care_other_structure_description")>
        <DataMember(Name:="DaycareOtherStructureDescription", EmitDefaultValue:=False)>
        Protected m_DaycareOtherStructureDescription As String

        <DataField("modularhome")>
        <DataMember(Name:="ModularHome", EmitDefaultValue:=False)>
        Protected m_ModularHome As Boolean

        <DataField("nciuatype_id")>
        <DataMember(Name:="NCIUATypeId", EmitDefaultValue:=False)>
        Protected m_NCIUATypeId As Integer

        <DataField("masonryveneerexclusion")>
        <DataMember(Name:="MasonryVeneerExclusion", EmitDefaultValue:=False)>
        Protected m_MasonryVeneerExclusion As Boolean

        ''' <summary>
        ''' The roof and wind ids from here to openingprotectiontype_id are separate Integer
        ''' columns.
        ''' </summary>
        <DataField("accreditedbuildertype_id")>
        <DataMember(Name:="AccreditedBuilderTypeId", EmitDefaultValue:=False)>
        Protected m_AccreditedBuilderTypeId As Integer

        <DataField("windresistivetype_id")>
        <DataMember(Name:="WindResistiveTypeId", EmitDefaultValue:=False)>
        Protected m_WindResistiveTypeId As Integer

        <DataField("roofshapetype_id")>
        <DataMember(Name:="RoofShapeTypeId", EmitDefaultValue:=False)>
        Protected m_RoofShapeTypeId As Integer

        <DataField("roofcovertype_id")>
        <DataMember(Name:="RoofCoverTypeId", EmitDefaultValue:=False)>
        Protected m_RoofCoverTypeId As Integer

        <DataField("roofwallconnectiontype_id")>
        <DataMember(Name:="RoofWallConnectionTypeId", EmitDefaultValue:=False)>
        Protected m_RoofWallConnectionTypeId As Integer

        <DataField("roofdeckattachmenttype_id")>
        <DataMember(Name:="RoofDeckAttachmentTypeId", EmitDefaultValue:=False)>
        Protected m_RoofDeckAttachmentTypeId As Integer

        <DataField("openingprotectiontype_id")>
        <DataMember(Name:="OpeningProtectionTypeId", EmitDefaultValue:=False)>
        Protected m_OpeningProtectionTypeId As Integer

        ''' <summary>
        ''' Text, separate from floodzonetype_id.
        ''' </summary>
        <DataField("floodzone")>
        <DataMember(Name:="FloodZone", EmitDefaultValue:=False)>
        Protected m_FloodZone As String

        <DataField("reinforcedroofdeck")>
        <DataMember(Name:="ReinforcedRoofDeck", EmitDefaultValue:=False)>
        Protected m_ReinforcedRoofDeck As Boolean

        ''' <summary>
        ''' Separate from windbornedebrisflag.
        ''' </summary>
        <DataField("windbornedebrisregion")>
        <DataMember(Name:="WindBorneDebrisRegion", EmitDefaultValue:=False)>
        Protected m_WindBorneDebrisRegion As Boolean

        <DataField("subscriptiontofiredept")>
        <DataMember(Name:="SubscriptionToFireDept", EmitDefaultValue:=False)>
        Protected m_SubscriptionToFireDept As Boolean

        ''' <summary>
        ''' Independent of the vacancy dates.
        ''' </summary>
        <DataField("vacant_unoccupied_days")>
        <DataMember(Name:="VacantUnoccupiedDays", EmitDefaultValue:=False)>
        Protected m_VacantUnoccupiedDays As Integer

        <DataField("increasevacantpremiumtype_id")>
        <DataMember(Name:="IncreaseVacantPremiumTypeId", EmitDefaultValue:=False)>
        Protected m_IncreaseVacantPremiumTypeId As Integer

        ''' <summary>
        ''' The combined limit is separate from the structure, glass and plants limits. No sum is
        ''' enforced.
        ''' </summary>
        <DataField("greenhouse_combined_limit")>
        <DataMember(Name:="GreenhouseCombinedLimit", EmitDefaultValue:=False)>
        Protected m_GreenhouseCombinedLimit As Decimal

        <DataField("greenhouse_structure_limit")>
        <DataMember(Name:="GreenhouseStructureLimit", EmitDefaultValue:=False)>
        Protected m_GreenhouseStructureLimit As Decimal

        <DataField("greenhouse_glass_limit")>
        <DataMember(Name:="GreenhouseGlassLimit", EmitDefaultValue:=False)>
        Protected m_GreenhouseGlassLimit As Decimal

        <DataField("greenhouse_plants_limit")>
        <DataMember(Name:="GreenhousePlantsLimit", EmitDefaultValue:=False)>
        Protected m_GreenhousePlantsLimit As Decimal

        ''' <summary>
        ''' Glass area is held in whole square feet as an Integer, while the rate next to it is
        ''' Decimal.
        ''' </summary>
        <DataField("greenhouse_glass_sqft")>
        <DataMember(Name:="GreenhouseGlassSqFt", EmitDefaultValue:=False)>
        Protected m_GreenhouseGlassSqFt As Integer

        ''' <summary>
        ''' Nothing here multiplies this rate by GreenhouseGlassSqFt.
        ''' </summary>
        <DataField("greenhouse_glass_rate_sqft")>
        <DataMember(Name:="GreenhouseGlassRateSqFt", EmitDefaultValue:=False)>
        Protected m_GreenhouseGlassRateSqFt As Decimal

        <DataField("private_fire_department")>
        <DataMember(Name:="PrivateFireDepartment", EmitDefaultValue:=False)>
        Protected m_PrivateFireDepartment As Boolean

        ''' <summary>
        ''' A Decimal premium.
        ''' </summary>
        <DataField("irf_loss_assessment_earthquake_premium")>
        <DataMember(Name:="IRFLossAssessmentEarthquakePremium", EmitDefaultValue:=False)>
        Protected m_IRFLossAssessmentEarthquakePremium As Decimal

        ''' <summary>
        ''' A String identifier.
        ''' </summary>
        <DataField("namelinkidentifier")>
        <DataMember(Name:="NameLinkIdentifier", EmitDefaultValue:=False)>
        Protected m_NameLinkIdentifier As String

        ''' <summary>
        ''' A String, so a value such as 01 keeps its leading zero.
        ''' </summary>
        <DataField("continuationsequence")>
        <DataMember(Name:="ContinuationSequence", EmitDefaultValue:=False)>
        Protected m_ContinuationSequence As String

        ''' <summary>
        ''' Separate from deductible_id.
        ''' </summary>
        <DataField("deductibletype_id")>
        <DataMember(Name:="DeductibleTypeId", EmitDefaultValue:=False)>
        Protected m_DeductibleTypeId As Integer

        ''' <summary>
        ''' An Integer, separate from location_num.
        ''' </summary>
        <DataField("building_number")>
        <DataMember(Name:="BuildingNumber", EmitDefaultValue:=False)>
        Protected m_BuildingNumber As Integer

        <DataField("number_of_items")>
        <DataMember(Name:="NumberOfItems", EmitDefaultValue:=False)>
        Protected m_NumberOfItems As Integer

        <DataField("value_up_at_renewal")>
        <DataMember(Name:="ValueUpAtRenewal", EmitDefaultValue:=False)>
        Protected m_ValueUpAtRenewal As Boolean

        <DataField("suburban_rating_plan")>
        <DataMember(Name:="SuburbanRatingPlan", EmitDefaultValue:=False)>
        Protected m_SuburbanRatingPlan As Boolean

        <DataField("retrofitted")>
        <DataMember(Name:="Retrofitted", EmitDefaultValue:=False)>
        Protected m_Retrofitted As Boolean

        <DataField("causeoflosstype_id")>
        <DataMember(Name:="CauseOfLossTypeId", EmitDefaultValue:=False)>
        Protected m_CauseOfLossTypeId As Integer

        ''' <summary>
        ''' Separate from deductibletype_id.
        ''' </summary>
        <DataField("deductible_id")>
        <DataMember(Name:="DeductibleId", EmitDefaultValue:=False)>
        Protected m_DeductibleId As Integer

        <DataField("coinsurancetype_id")>
        <DataMember(Name:="CoinsuranceTypeId", EmitDefaultValue:=False)>
        Protected m_CoinsuranceTypeId As Integer

        <DataField("valuationmethodtype_id")>
        <DataMember(Name:="ValuationMethodTypeId", EmitDefaultValue:=False)>
        Protected m_ValuationMethodTypeId As Integer

        ''' <summary>
        ''' A plain flag.
        ''' </summary>
        <DataField("same_as_home")>
        <DataMember(Name:="SameAsHome", EmitDefaultValue:=False)>
        Protected m_SameAsHome As Boolean

        ''' <summary>
        ''' One of the separate city-limit flags.
        ''' </summary>
        <DataField("within_city_limits")>
        <DataMember(Name:="WithinCityLimits", EmitDefaultValue:=False)>
        Protected m_WithinCityLimits As Boolean

        ''' <summary>
        ''' Decimal, while number_of_sinkholes is an Integer count and sinkhole_distance is a
        ''' String.
        ''' </summary>
        <DataField("number_of_sinkholes_tenth_mile")>
        <DataMember(Name:="NumberOfSinkholesTenthMile", EmitDefaultValue:=False)>
        Protected m_NumberOfSinkholesTenthMile As Decimal

        <DataField("number_of_sinkholes")>
        <DataMember(Name:="NumberOfSinkholes", EmitDefaultValue:=False)>
        Protected m_NumberOfSinkholes As Integer

        <DataField("sinkhole_distance")>
        <DataMember(Name:="SinkholeDistance", EmitDefaultValue:=False)>
        Protected m_SinkholeDistance As String

        ''' <summary>
        ''' Separate from the Integer taxcode.
        ''' </summary>
        <DataField("is_tax_location")>
        <DataMember(Name:="IsTaxLocation", EmitDefaultValue:=False)>
        Protected m_IsTaxLocation As Boolean

        ''' <summary>
        ''' This is stored beside protectionclass_id rather than in it, so the two ids can differ.
        ''' </summary>
        <DataField("protectionclass_systemgenerated_id")>
        <DataMember(Name:="ProtectionClassSystemGeneratedId", EmitDefaultValue:=False)>
        Protected m_ProtectionClassSystemGeneratedId As Integer

        <DataField("ppcmatchtype_id")>
        <DataMember(Name:="PPCMatchTypeId", EmitDefaultValue:=False)>
        Protected m_PPCMatchTypeId As Integer

        ''' <summary>
        ''' An Integer id.
        ''' </summary>
        <DataField("locationtype_id")>
        <DataMember(Name:="LocationTypeId", EmitDefaultValue:=False)>
        Protected m_LocationTypeId As Integer

        ''' <summary>
        ''' A Byte, so the count ranges from 0 to 255 and no larger value can be stored. Zero, the
        ''' default, is omitted from the payload.
        ''' </summary>
        <DataField("number_of_plates")>
        <DataMember(Name:="NumberOfPlates", EmitDefaultValue:=False)>
        Protected m_NumberOfPlates As Byte

        ''' <summary>
        ''' An Integer id.
        ''' </summary>
        <DataField("operationtype_id")>
        <DataMember(Name:="OperationTypeId", EmitDefaultValue:=False)>
        Protected m_OperationTypeId As Integer

        <DataField("has_manual_discount")>
        <DataMember(Name:="HasManualDiscount", EmitDefaultValue:=False)>
        Protected m_HasManualDiscount As Boolean

        ''' <summary>
        ''' Text, beside the Byte count of plates.
        ''' </summary>
        <DataField("description_of_plates")>
        <DataMember(Name:="DescriptionOfPlates", EmitDefaultValue:=False)>
        Protected m_DescriptionOfPlates As String

        ''' <summary>
        ''' Short, where most type ids are Integer, so ids above 32,767 cannot be stored in this
        ''' field.
        ''' </summary>
        <DataField("roofingmaterialtype_id")>
        <DataMember(Name:="RoofingMaterialTypeId", EmitDefaultValue:=False)>
        Protected m_RoofingMaterialTypeId As Short

        ''' <summary>
        ''' No EmitDefaultValue is given, so the serializer's default of True applies. A Nothing
        ''' description is written as an explicit nil element, while the other String members drop
        ''' Nothing.
        ''' </summary>
        <DataField("roof_other_dscr")>
        <DataMember(Name:="RoofOtherDescription")>
        Protected m_RoofOtherDescription As String

        ''' <summary>
        ''' The override and the computed wildfire score sit in separate columns. Both are Short,
        ''' and zero is omitted from the payload. An override of 0 and no override at all therefore
        ''' serialize the same way, and a receiver cannot tell them apart from this member alone.
        ''' </summary>
        <DataField("wildfire_score_override")>
        <DataMember(Name:="WildfireScoreOverride", EmitDefaultValue:=False)>
        Protected m_WildfireScoreOverride As Short

        ''' <summary>
        ''' The wildfire and hail scores are Short, but InlandFloodScore and StormSurgeFloodScore
        ''' are Integer. Moving a value from the Integer scores into these needs it to be at most
        ''' 32,767.
        ''' </summary>
        <DataField("wildfire_score")>
        <DataMember(Name:="WildfireScore", EmitDefaultValue:=False)>
        Protected m_WildfireScore As Short

        ''' <summary>
        ''' A Short, so the range is -32,768 to 32,767.
        ''' </summary>
        <DataField("hail_score")>
        <DataMember(Name:="HailScore", EmitDefaultValue:=False)>
        Protected m_HailScore As Short

        ''' <summary>
        ''' A Short id, so ids above 32,767 cannot be stored.
        ''' </summary>
        <DataField("watersupplytype_id")>
        <DataMember(Name:="WaterSupplyTypeId", EmitDefaultValue:=False)>
        Protected m_WaterSupplyTypeId As Short

        ''' <summary>
        ''' A Short id.
        ''' </summary>
        <DataField("farmedbytype_id")>
        <DataMember(Name:="FarmedByTypeId", EmitDefaultValue:=False)>
        Protected m_FarmedByTypeId As Short

        ''' <summary>
        ''' The earthquake_zone_info column is exchanged as EarthquakeZone and holds free text.
        ''' </summary>
        <DataField("earthquake_zone_info")>
        <DataMember(Name:="EarthquakeZone", EmitDefaultValue:=False)>
        Protected m_EarthquakeZone As String

        ''' <summary>
        ''' Free text, separate from geocodetype_id.
        ''' </summary>
        <DataField("geocode_return_string")>
        <DataMember(Name:="GeoCodeReturnString", EmitDefaultValue:=False)>
        Protected m_GeoCodeReturnString As String

        <DataField("has_statistical_placement_indicator")>
        <DataMember(Name:="HasStatisticalPlacementIndicator", EmitDefaultValue:=False)>
        Protected m_HasStatisticalPlacementIndicator As Boolean

        ''' <summary>
        ''' Separate from the chimneys flag.
        ''' </summary>
        <DataField("numberofchimneystype_id")>
        <DataMember(Name:="NumberOfChimneysTypeId", EmitDefaultValue:=False)>
        Protected m_NumberOfChimneysTypeId As Integer

        ''' <summary>
        ''' The contract name PreventPPCLookup drops the is_ prefix of its column. Renaming only the
        ''' column or only the contract name breaks that side alone.
        ''' </summary>
        <DataField("is_prevent_ppc_lookup")>
        <DataMember(Name:="PreventPPCLookup", EmitDefaultValue:=False)>
        Protected m_PreventPPCLookup As Boolean

        <DataField("architecturalstyletype_id")>
        <DataMember(Name:="ArchitecturalStyleTypeId", EmitDefaultValue:=False)>
        Protected m_ArchitecturalStyleTypeId As Integer

        <DataField("constructionstyletype_id")>
        <DataMember(Name:="ConstructionStyleTypeId", EmitDefaultValue:=False)>
        Protected m_ConstructionStyleTypeId As Integer

        ''' <summary>
        ''' An Integer, separate from SCIScore.
        ''' </summary>
        <DataField("si_score")>
        <DataMember(Name:="SIScore", EmitDefaultValue:=False)>
        Protected m_SIScore As Integer

        ''' <summary>
        ''' An Integer, separate from SIScore.
        ''' </summary>
        <DataField("sci_score")>
        <DataMember(Name:="SCIScore", EmitDefaultValue:=False)>
        Protected m_SCIScore As Integer

        ''' <summary>
        ''' Guid.Empty is the default, so an unset identifier is left out of the payload and comes
        ''' back as Guid.Empty. The column name keeps its mixed case as written.
        ''' </summary>
        <DataField("Package_Sync_Identifier")>
        <DataMember(Name:="PackageSyncIdentifier", EmitDefaultValue:=False)>
        Protected m_PackageSyncIdentifier As Guid

        ''' <summary>
        ''' False is omitted, so a reader that finds no ManuallyRated element sees False even when
        ''' ManualPremium is carried.
        ''' </summary>
        <DataField("manually_rated")>
        <DataMember(Name:="ManuallyRated", EmitDefaultValue:=False)>
        Protected m_ManuallyRated As Boolean

        ''' <summary>
        ''' ManualPremium and Rate are Decimal values stored independently of the manually_rated
        ''' flag.
        ''' </summary>
        <DataField("manual_premium")>
        <DataMember(Name:="ManualPremium", EmitDefaultValue:=False)>
        Protected m_ManualPremium As Decimal

        ''' <summary>
        ''' A Decimal rate.
        ''' </summary>
        <DataField("rate")>
        <DataMember(Name:="Rate", EmitDefaultValue:=False)>
        Protected m_Rate As Decimal

        ''' <summary>
        ''' EmitDefaultValue is True here and on UnitFloorTypeId. A zero id is written as 0 rather
        ''' than left out, so these two elements are always present in the payload, unlike the other
        ''' type ids.
        ''' </summary>
        <DataField("coveragebasistype_id")>
        <DataMember(Name:="CoverageBasisTypeId", EmitDefaultValue:=True)>
        Protected m_CoverageBasisTypeId As Integer

        <DataField("unitfloortype_id")>
        <DataMember(Name:="UnitFloorTypeId", EmitDefaultValue:=True)>
        Protected m_UnitFloorTypeId As Integer

        ''' <summary>
        ''' An Integer score, separate from StormSurgeFloodScore.
        ''' </summary>
        <DataField("inland_flood_score")>
        <DataMember(Name:="InlandFloodScore", EmitDefaultValue:=False)>
        Protected m_InlandFloodScore As Integer

        ''' <summary>
        ''' An Integer score.
        ''' </summary>
        <DataField("storm_surge_flood_score")>
        <DataMember(Name:="StormSurgeFloodScore", EmitDefaultValue:=False)>
        Protected m_StormSurgeFloodScore As Integer

        ''' <summary>
        ''' From here through FloodBasementInfo the members carry DataMember but no DataField. They
        ''' are part of the exchanged contract, but none of them names a column of the Location
        ''' table. Whatever fills them works apart from the column mapping above.
        ''' </summary>
        <DataMember(Name:="LocationPersonalLiabilityName", EmitDefaultValue:=False)>
        Protected m_locationPersonalLiabilityName As PersonalLiabilityName

        ''' <summary>
        ''' A nested object. It is omitted when Nothing and comes back Nothing.
        ''' </summary>
        <DataMember(Name:="Updates", EmitDefaultValue:=False)>
        Protected m_updates As Updates

        <DataMember(Name:="CondoRentalSupplement", EmitDefaultValue:=False)>
        Protected m_CondoRentalSupplement As CondoRentalSupplement

        ''' <summary>
        ''' A single Coverage, separate from the Coverages and IncidentalDwellings lists.
        ''' </summary>
        <DataMember(Name:="DwellingIncludedProperty", EmitDefaultValue:=False)>
        Protected m_DwellingIncludedProperty As Coverage

        ''' <summary>
        ''' Separate from mobilehomepark_number and mobilehomeparkname.
        ''' </summary>
        <DataMember(Name:="MobileHomePark", EmitDefaultValue:=False)>
        Protected m_MobileHomePark As MobileHomePark

        ''' <summary>
        ''' A nested object with no column.
        ''' </summary>
        <DataMember(Name:="LocationPoliceFireDistrictDetail", EmitDefaultValue:=False)>
        Protected m_LocationPoliceFireDistrictDetail As LocationPoliceFireDistrictDetail

        ''' <summary>
        ''' Separate from the hurricane id columns.
        ''' </summary>
        <DataMember(Name:="HurricaneMitigation", EmitDefaultValue:=False)>
        Protected m_HurricaneMitigation As HurricaneMitigation

        ''' <summary>
        ''' The contract name is plural, but the member holds a single ProtectiveDevice reference.
        ''' </summary>
        <DataMember(Name:="ProtectiveDevices", EmitDefaultValue:=False)>
        Protected m_ProtectiveDevices As ProtectiveDevice

        ''' <summary>
        ''' This is the only Private field in the region. Classes that inherit from Location cannot
        ''' reach it directly, unlike the Protected members around it. It has a DataMember but no
        ''' DataField, so it travels in the serialized form without a column named for it in the
        ''' Location table.
        ''' </summary>
        <DataMember(Name:="ReplacementCostEstimate", EmitDefaultValue:=False)>
        Private m_ReplacementCostEstimate As LocationCostEstimate

        ''' <summary>
        ''' A single object whose type is listed in KnownType.
        ''' </summary>
        <DataMember(Name:="IncreasedLimitsSpecialLimits", EmitDefaultValue:=False)>
        Protected m_IncreasedLimitsSpecialLimits As IncreasedLimitsSpecialLimits

        <DataMember(Name:="LandlordsFurnishings", EmitDefaultValue:=False)>
        Protected m_LandlordsFurnishings As LandlordsFurnishings

        ''' <summary>
        ''' Separate from classificationtype_id.
        ''' </summary>
        <DataMember(Name:="ClassificationCode", EmitDefaultValue:=False)>
        Protected m_ClassificationCode As ClassificationCode

        ''' <summary>
        ''' A nested object from the ThirdParty namespace.
        ''' </summary>
        <DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)>
        Protected m_ThirdPartyData As ThirdParty.ThirdPartyData

        ''' <summary>
        ''' added_policyimage_num is a separate column from the policyimage_num key. Zero is omitted
        ''' from the payload.
        ''' </summary>
        <DataField("added_policyimage_num")>
        <DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)>
        Protected m_AddedImageNum As Integer

        ''' <summary>
        ''' Independent of AddedImageNum.
        ''' </summary>
        <DataField("deleted_policyimage_num")>
        <DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)>
        Protected m_DeletedImageNum As Integer

        ''' <summary>
        ''' Elevation and the three flood members that follow have types listed in the class's
        ''' KnownType attributes. Like the rest of this group, none of them names a column.
        ''' </summary>
        <DataMember(Name:="Elevation", EmitDefaultValue:=False)>
        Protected m_Elevation As Elevation

        ''' <summary>
        ''' A single object, omitted when Nothing.
        ''' </summary>
        <DataMember(Name:="FloodEnclosureInfo", EmitDefaultValue:=False)>
        Protected m_FloodEnclosureInfo As FloodEnclosure

        <DataMember(Name:="FloodGarageInfo", EmitDefaultValue:=False)>
        Protected m_FloodGarageInfo As FloodGarage

        ''' <summary>
        ''' A single object, omitted when Nothing.
        ''' </summary>
        <DataMember(Name:="FloodBasementInfo", EmitDefaultValue:=False)>
        Protected m_FloodBasementInfo As FloodBasement

#End Region
#Region "Optimization"
        ''' <summary>
        ''' Has no DataMember, so the data contract never includes it, and NonSerialized also keeps
        ''' it out of binary serialization. Unless a deserialization callback sets it, an instance
        ''' produced by either serializer arrives with this field Nothing. Anything that reads it
        ''' has to handle Nothing after a round trip.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of Location)
        ''' <summary>
        ''' A Nothing list is omitted, while an empty list is written as an empty element, so
        ''' receivers can tell the two apart.
        ''' </summary>
        <DataMember(Name:="AdditionalInterests", EmitDefaultValue:=False)>
        Protected m_AdditionalInterests As InsCollection(Of AdditionalInterest)
        ''' <summary>
        ''' Separate from IncidentalDwellings, although both hold Coverage items.
        ''' </summary>
        <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
        Protected m_Coverages As InsCollection(Of Coverage)
        <DataMember(Name:="Exclusions", EmitDefaultValue:=False)>
        Protected m_exclusions As InsCollection(Of Exclusion)
        <DataMember(Name:="HomeBasedBusinesses", EmitDefaultValue:=False)>
        Protected m_HomeBasedBusinesses As InsCollection(Of HomeBasedBusiness)
        ''' <summary>
        ''' A second list of Coverage items, separate from Coverages.
        ''' </summary>
        <DataMember(Name:="IncidentalDwellings", EmitDefaultValue:=False)>
        Protected m_IncidentalDwellings As InsCollection(Of Coverage)
        <DataMember(Name:="IncomeLosses", EmitDefaultValue:=False)>
        Protected m_IncomeLosses As InsCollection(Of IncomeLoss)
        <DataMember(Name:="InlandMarines", EmitDefaultValue:=False)>
        Protected m_inlandMarines As InsCollection(Of InlandMarine)
        ''' <summary>
        ''' Separate from the has_manual_discount flag.
        ''' </summary>
        <DataMember(Name:="Modifiers", EmitDefaultValue:=False)>
        Protected m_modifiers As InsCollection(Of Modifier)
        <DataMember(Name:="OptionalLiabilities", EmitDefaultValue:=False)>
        Protected m_optionalLiabilities As InsCollection(Of OptionalLiability)
        <DataMember(Name:="OptionalProperties", EmitDefaultValue:=False)>
        Protected m_optionalProperties As InsCollection(Of OptionalProperty)
        <DataMember(Name:="PropertyInspections", EmitDefaultValue:=False)>
        Protected m_propertyInspections As InsCollection(Of PropertyInspection)
        ''' <summary>
        ''' Holds ResidentName items.
        ''' </summary>
        <DataMember(Name:="ResidentNames", EmitDefaultValue:=False)>
        Protected m_residentNames As InsCollection(Of ResidentName)
        <DataMember(Name:="RvWatercrafts", EmitDefaultValue:=False)>
        Protected m_rvWatercrafts As InsCollection(Of RvWatercraft)
        ''' <summary>
        ''' Holds SectionCoverage items. Like the other lists, it comes back Nothing when absent
        ''' from the payload.
        ''' </summary>
        <DataMember(Name:="SectionCoverages", EmitDefaultValue:=False)>
        Protected m_SectionCoverages As InsCollection(Of SectionCoverage)
#End Region
    End Class
End Namespace
