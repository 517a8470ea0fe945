' Holds one farm barn or outbuilding on a policy image as a persisted, data-contract-serializable
' entity. Scalar rating and description fields map to columns of the FarmBarnBuilding table
' through DataField attributes, and child collections map through per-child link tables. Every
' property setter funnels into the inherited SetFieldValue helper, passing the backing field, the
' new value, a member name and a Boolean flag. Child getters create an empty instance on first
' read, and Children registers each child with getter and setter lambdas so base-class code can
' walk them generically. Serialization callbacks turn blank strings and empty dates into Nothing
' before writing, then restore them after writing and after reading.
#Region "Imports statements"

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.ErrorHandling
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.ReplacementCost
Imports Diamond.Common.Objects.Interfaces

#End Region

Namespace Objects.Policy

#Region "Main Class"

''' <summary>
''' The DataTable key list (policy_id, policyimage_num, farmbarnbuilding_num) identifies one row,
''' and the last key is the same column ParentUnitNumFieldName reports. The KnownType list names the
''' child element types the data contract serializer is told to expect alongside the declared member
''' types.
''' </summary>
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<KnownType(GetType(Coverage)), KnownType(GetType(ScheduledCoverage)), KnownType(GetType(AdditionalInterest)), KnownType(GetType(Modifier)), KnownType(GetType(OptionalCoverageE)), KnownType(GetType(Classification)), KnownType(GetType(ClassificationCode)), KnownType(GetType(GLClassification)), KnownType(GetType(InclusionExclusion))> _
<DataTable("Connection_Company", "FarmBarnBuilding", "", New String() {"policy_id", "policyimage_num", "farmbarnbuilding_num"})> _
<Entity("", "FarmBarnBuildingAddressLink", "", "", False, True, True, True, True)> _
Public Class BarnBuilding
    Inherits InsPolicyEntity
    Implements IPDetObjWithModifiers
    Implements IPDetObjWithPackageUnitNum
    Implements IPDetObjWithCoverages
    Implements IPDetObjWithDisplayNum
    Implements IPDetObjWithProtectionClass
    Implements IPDetObjWithConstructionType
    Implements IPDetObjWithAddedDeletedImageNum
#Region "Variables Declarations"

    ''' <summary>
    ''' Backs DisplayNum, so the member name passed to SetFieldValue is FarmBarnBuildingDisplayNum,
    ''' not the property name.
    ''' </summary>
    <DataField("farmbarnbuilding_display_num"), DataMember(Name:="FarmBarnBuildingDisplayNum", EmitDefaultValue:=False)> Protected m_FarmBarnBuildingDisplayNum As Int32
    ''' <summary>
    ''' Initialised to String.Empty, so a newly constructed object returns an empty string here
    ''' rather than Nothing; the serialization hooks restore that state after writes and reads.
    ''' </summary>
    <DataField("dimensions"), DataMember(Name:="Dimensions", EmitDefaultValue:=False)> Protected m_Dimensions As String = String.Empty
    ''' <summary>
    ''' Has no initializer. The PackageUnitNum getter creates an IdValue on first read instead, and
    ''' none of the serialization hooks touch this field.
    ''' </summary>
    <DataField("package_unit_num"), DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> Protected m_PackageUnitNum As IdValue
    ''' <summary>
    ''' Mapped to the dscr column; whitespace-only text is dropped when the object is serialized.
    ''' </summary>
    <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
    ''' <summary>
    ''' Starts as an empty IdValue, but the UnitNum getter still guards against Nothing.
    ''' Deserialization skips this initializer, and the setter may be given Nothing.
    ''' </summary>
    <DataField("farmbarnbuilding_num"), DataMember(Name:="FarmBarnBuildingNum", EmitDefaultValue:=False)> Protected m_FarmBarnBuildingNum As IdValue = New IdValue()
    ''' <summary>
    ''' location_num is part of most link-table key lists below, but not the classification or
    ''' mobile-home links.
    ''' </summary>
    <DataField("location_num"), DataMember(Name:="LocationNum", EmitDefaultValue:=False)> Protected m_LocationNum As Int32
    ''' <summary>
    ''' packagepart_num also appears as a non-key column in every link table below except the
    ''' mobile-home link.
    ''' </summary>
    <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Protected m_PackagePartNum As Int32
    ''' <summary>
    ''' Exposed as ConstructionTypeId, the IPDetObjWithConstructionType member, so interface callers
    ''' never use the farm-specific name.
    ''' </summary>
    <DataField("farmconstructiontype_id"), DataMember(Name:="FarmConstructionTypeId", EmitDefaultValue:=False)> Protected m_FarmConstructionTypeId As Int32
    <DataField("farmstructuretype_id"), DataMember(Name:="FarmStructureTypeId", EmitDefaultValue:=False)> Protected m_FarmStructureTypeId As Int32
    <DataField("farmtype_id"), DataMember(Name:="FarmTypeId", EmitDefaultValue:=False)> Protected m_FarmTypeId As Int32
    ''' <summary>
    ''' Counts like this one are unchecked Int32 values, and 0 serves as both none and not set.
    ''' EmitDefaultValue=False drops 0 from the output, and a reader gets 0 back.
    ''' </summary>
    <DataField("number_of_solidfuelburningunits"), DataMember(Name:="NumberOfSolidFuelBurningUnits", EmitDefaultValue:=False)> Protected m_NumberOfSolidFuelBurningUnits As Int32
    ''' <summary>
    ''' Exposed as ProtectionClassId for IPDetObjWithProtectionClass; separate from the free-text
    ''' m_ProtectionClass string further down.
    ''' </summary>
    <DataField("farmprotectionclasstype_id"), DataMember(Name:="FarmProtectionClassTypeId", EmitDefaultValue:=False)> Protected m_FarmProtectionClassTypeId As Int32
    ''' <summary>
    ''' Nothing in the class sums or compares this figure with the mercantile, apartment and office
    ''' square footage fields below.
    ''' </summary>
    <DataField("squarefeet"), DataMember(Name:="SquareFeet", EmitDefaultValue:=False)> Protected m_SquareFeet As Int32
    ''' <summary>
    ''' The serialization hooks swap these InsDateTime values between their empty and nothing
    ''' states; no code here ties the from date to the to date.
    ''' </summary>
    <DataField("vacancy_from_date"), DataMember(Name:="VacancyFromDate", EmitDefaultValue:=False)> Protected m_VacancyFromDate As InsDateTime
    <DataField("vacancy_to_date"), DataMember(Name:="VacancyToDate", EmitDefaultValue:=False)> Protected m_VacancyToDate As InsDateTime
    ''' <summary>
    ''' Premium amounts are Decimal. A zero premium is left out of the serialized output and reads
    ''' back as 0.
    ''' </summary>
    <DataField("premium_chg_written"), DataMember(Name:="PremiumChangeWritten", EmitDefaultValue:=False)> Protected m_PremiumChangeWritten As Decimal
    <DataField("premium_fullterm"), DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False)> Protected m_PremiumFullterm As Decimal
    <DataField("premium_written"), DataMember(Name:="PremiumWritten", EmitDefaultValue:=False)> Protected m_PremiumWritten As Decimal
    <DataField("yearbuilt"), DataMember(Name:="YearBuilt", EmitDefaultValue:=False)> Protected m_YearBuilt As Int32
    <DataField("occupancycode_id"), DataMember(Name:="OccupancyCodeId", EmitDefaultValue:=False)> Protected m_OccupancyCodeId As Int32
    <DataField("percentoccupied"), DataMember(Name:="PercentOccupied", EmitDefaultValue:=False)> Protected m_PercentOccupied As Int32
    <DataField("numberofstories"), DataMember(Name:="NumberOfStories", EmitDefaultValue:=False)> Protected m_NumberOfStories As Int32
    ''' <summary>
    ''' NumberOfUnitsPerBuilding and TotalNumberOfUnits are stored independently; nothing checks
    ''' that the total is at least the per-building count.
    ''' </summary>
    <DataField("numberofunitsperbuilding"), DataMember(Name:="NumberOfUnitsPerBuilding", EmitDefaultValue:=False)> Protected m_NumberOfUnitsPerBuilding As Int32
    <DataField("totalnumberofunits"), DataMember(Name:="TotalNumberOfUnits", EmitDefaultValue:=False)> Protected m_TotalNumberOfUnits As Int32
    <DataField("seatingcapacity"), DataMember(Name:="SeatingCapacity", EmitDefaultValue:=False)> Protected m_SeatingCapacity As Int32
    <DataField("firedepartmentname"), DataMember(Name:="FireDepartmentName", EmitDefaultValue:=False)> Protected m_FireDepartmentName As String = String.Empty
    <DataField("feettohydrant"), DataMember(Name:="FeetToHydrant", EmitDefaultValue:=False)> Protected m_FeetToHydrant As Int32
    ''' <summary>
    ''' Declared Decimal so distances such as 2.5 keep their fraction, unlike the Int32
    ''' FeetToHydrant.
    ''' </summary>
    <DataField("milestofiredepartment"), DataMember(Name:="MilesToFireDepartment", EmitDefaultValue:=False)> Protected m_MilesToFireDepartment As Decimal
    ''' <summary>
    ''' For Boolean flags like this one, False is the default and is omitted when serialized, so a
    ''' flag missing from a stream reads back as False.
    ''' </summary>
    <DataField("unincorporated"), DataMember(Name:="Unincorporated", EmitDefaultValue:=False)> Protected m_Unincorporated As Boolean
    <DataField("sprinklered"), DataMember(Name:="Sprinklered", EmitDefaultValue:=False)> Protected m_Sprinklered As Boolean
    <DataField("earthquakebuildingclassificationtype_id"), DataMember(Name:="EarthquakeBuildingClassificationTypeId", EmitDefaultValue:=False)> Protected m_EarthquakeBuildingClassificationTypeId As Int32
    <DataField("protectivedevicetype_id"), DataMember(Name:="ProtectiveDeviceTypeId", EmitDefaultValue:=False)> Protected m_ProtectiveDeviceTypeId As Int32
    ''' <summary>
    ''' Unlike Dimensions, Description and FireDepartmentName, this string has no initializer, and
    ''' neither do the three others after it (the burglary safeguard description, ProtectionClass,
    ''' BCEGC). A new object returns Nothing from them until a serialization hook substitutes
    ''' String.Empty.
    ''' </summary>
    <DataField("protective_devices_description"), DataMember(Name:="ProtectiveDevicesDescription", EmitDefaultValue:=False)> Protected m_ProtectiveDevicesDescription As String
    <DataField("is_water_backup_and_sump_overflow"), DataMember(Name:="WaterBackupAndSumpOverflow", EmitDefaultValue:=False)> Protected m_WaterBackupAndSumpOverflow As Boolean
    ''' <summary>
    ''' Stored separately from the vacancy dates; setting this flag changes neither date, and
    ''' setting a date does not change it.
    ''' </summary>
    <DataField("vacant"), DataMember(Name:="Vacant", EmitDefaultValue:=False)> Protected m_Vacant As Boolean
    <DataField("number_of_swimming_pools"), DataMember(Name:="NumberOfSwimmingPools", EmitDefaultValue:=False)> Protected m_NumberOfSwimmingPools As Int32
    <DataField("alarmgradetype_id"), DataMember(Name:="AlarmGradeTypeId", EmitDefaultValue:=False)> Protected m_AlarmGradeTypeId As Int32
    <DataField("extentofprotectiontype_id"), DataMember(Name:="ExtentOfProtectionTypeId", EmitDefaultValue:=False)> Protected m_ExtentOfProtectionTypeId As Int32
    ''' <summary>
    ''' Stored as an Int32 id rather than a Boolean, so it can hold any integer value; 0 is omitted
    ''' when serialized.
    ''' </summary>
    <DataField("hay_in_barn_yesno_id"), DataMember(Name:="HayInBarnYesNoId", EmitDefaultValue:=False)> Protected m_HayInBarnYesNoId As Int32
    <DataField("sprinklertype_id"), DataMember(Name:="SprinklerTypeId", EmitDefaultValue:=False)> Protected m_SprinklerTypeId As Int32
    <DataField("burglaryrobberyprotectivesafeguardtype_id"), DataMember(Name:="BurglaryRobberyProtectiveSafeguardTypeId", EmitDefaultValue:=False)> Protected m_BurglaryRobberyProtectiveSafeguardTypeId As Int32
    <DataField("burglary_robbery_protective_safeguard_description"), DataMember(Name:="BurglaryRobberyProtectiveSafeguardDescription", EmitDefaultValue:=False)> Protected m_BurglaryRobberyProtectiveSafeguardDescription As String
    <DataField("burglaryalarmsystemtype_id"), DataMember(Name:="BurglaryAlarmSystemTypeId", EmitDefaultValue:=False)> Protected m_BurglaryAlarmSystemTypeId As Int32
    <DataField("has_rooftank"), DataMember(Name:="HasRoofTank", EmitDefaultValue:=False)> Protected m_HasRoofTank As Boolean
    <DataField("has_open_sides"), DataMember(Name:="HasOpenSides", EmitDefaultValue:=False)> Protected m_HasOpenSides As Boolean
    <DataField("coverageformtype_id"), DataMember(Name:="CoverageFormTypeId", EmitDefaultValue:=False)> Protected m_CoverageFormTypeId As Int32
    <DataField("steeltype_id"), DataMember(Name:="SteelTypeId", EmitDefaultValue:=False)> Protected m_SteelTypeId As Int32
    <DataField("watchmanservicetype_id"), DataMember(Name:="WatchmanServiceTypeId", EmitDefaultValue:=False)> Protected m_WatchmanServiceTypeId As Int32
    ''' <summary>
    ''' Free-text protection class with no initializer, separate from the id held in
    ''' m_FarmProtectionClassTypeId.
    ''' </summary>
    <DataField("protectionclass"), DataMember(Name:="ProtectionClass", EmitDefaultValue:=False)> Protected m_ProtectionClass As String
    <DataField("bcegc"), DataMember(Name:="BCEGC", EmitDefaultValue:=False)> Protected m_BCEGC As String
    <DataField("has_substandard_heating_and_cooking"), DataMember(Name:="HasSubStandardHeatingAndCooking", EmitDefaultValue:=False)> Protected m_HasSubStandardHeatingAndCooking As Boolean
    <DataField("has_substandard_wiring"), DataMember(Name:="HasSubStandardWiring", EmitDefaultValue:=False)> Protected m_HasSubStandardWiring As Boolean
    <DataField("has_substandard_conversion"), DataMember(Name:="HasSubStandardConversion", EmitDefaultValue:=False)> Protected m_HasSubStandardConversion As Boolean
    <DataField("has_substandard_physical_conditions_and_house_keeping"), DataMember(Name:="HasSubStandardPhysicalConditionsAndHousekeeping", EmitDefaultValue:=False)> Protected m_HasSubStandardPhysicalConditionsAndHousekeeping As Boolean
    <DataField("has_substandard_exposure"), DataMember(Name:="HasSubStandardExposure", EmitDefaultValue:=False)> Protected m_HasSubStandardExposure As Boolean
    ''' <summary>
    ''' Int16 backing field. InsuredIsTypeId exposes it as Short, so assigned values must fit -32768
    ''' to 32767.
    ''' </summary>
    <DataField("insuredistype_id"), DataMember(Name:="InsuredIsTypeId", EmitDefaultValue:=False)> Protected m_InsuredIsTypeId As Short
    <DataField("is_non_owner_occupied"), DataMember(Name:="IsNonOwnerOccupied", EmitDefaultValue:=False)> Protected m_IsNonOwnerOccupied As Boolean
    <DataField("has_tanker_water_source_exception"), DataMember(Name:="HasTankerOrWaterSourceException", EmitDefaultValue:=False)> Protected m_HasTankerOrWaterSourceException As Boolean
    ''' <summary>
    ''' Declared Integer, which is the same type as the Int32 fields around it.
    ''' </summary>
    <DataField("valuationmethodtype_id"), DataMember(Name:="ValuationMethodTypeId", EmitDefaultValue:=False)> Protected m_ValuationMethodTypeId As Integer
    <DataField("numberoffamilies_id"), DataMember(Name:="NumberOfFamiliesId", EmitDefaultValue:=False)> Protected m_NumberOfFamiliesId As Int32
    ''' <summary>
    ''' Int16 like m_InsuredIsTypeId; FarmBarnbuildingCategoryId exposes it as Short with the same
    ''' 16-bit range.
    ''' </summary>
    <DataField("farmbarnbuildingcategory_id"), DataMember(Name:="FarmBarnbuildingCategoryId", EmitDefaultValue:=False)> Protected m_FarmBarnbuildingCategoryId As Int16
    <DataField("mercantile_square_feet"), DataMember(Name:="MercantileSquareFeet", EmitDefaultValue:=False)> Protected m_MercantileSquareFeet As Int32
    <DataField("apartment_square_feet"), DataMember(Name:="ApartmentSquareFeet", EmitDefaultValue:=False)> Protected m_ApartmentSquareFeet As Int32
    <DataField("office_square_feet"), DataMember(Name:="OfficeSquareFeet", EmitDefaultValue:=False)> Protected m_OfficeSquareFeet As Int32
    <DataField("openbar"), DataMember(Name:="OpenBar", EmitDefaultValue:=False)> Protected m_OpenBar As Boolean
    <DataField("closing_before_midnight"), DataMember(Name:="ClosingBeforeMidnight", EmitDefaultValue:=False)> Protected m_ClosingBeforeMidnight As Boolean
    ''' <summary>
    ''' A stored flag only; nothing in the class ties it to PackageUnitNum or PackagePartNum.
    ''' </summary>
    <DataField("is_package"), DataMember(Name:="IsPackage", EmitDefaultValue:=False)> Protected m_IsPackage As Boolean
    <DataField("has_county_liquor_license"), DataMember(Name:="HasCountyLiquorLicense", EmitDefaultValue:=False)> Protected m_HasCountyLiquorLicense As Boolean
    <DataField("has_live_entertainment"), DataMember(Name:="HasLiveEntertainment", EmitDefaultValue:=False)> Protected m_HasLiveEntertainment As Boolean
    <DataField("at_location_specified_months"), DataMember(Name:="AtLocationSpecifiedMonths", EmitDefaultValue:=False)> Protected m_AtLocationSpecifiedMonths As Boolean
    <DataField("numberofpooltablestype_id"), DataMember(Name:="NumberOfPoolTablesTypeId", EmitDefaultValue:=False)> Protected m_NumberOfPoolTablesTypeId As Integer
    <DataField("has_manual_discount"), DataMember(Name:="HasManualDiscount", EmitDefaultValue:=False)> Protected m_HasManualDiscount As Boolean
    ''' <summary>
    ''' HasPoolTables and m_NumberOfPoolTablesTypeId are stored independently; no rule links a False
    ''' flag to a zero id.
    ''' </summary>
    <DataField("has_pool_tables"), DataMember(Name:="HasPoolTables", EmitDefaultValue:=False)> Protected m_HasPoolTables As Boolean
    ''' <summary>
    ''' Added and deleted image numbers back the IPDetObjWithAddedDeletedImageNum members; 0 for
    ''' either is omitted when serialized.
    ''' </summary>
    <DataField("added_policyimage_num"), DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)> Protected m_AddedImageNum As Int32
    <DataField("deleted_policyimage_num"), DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)> Protected m_DeletedImageNum As Int32
    ''' <summary>
    ''' Held as an id alongside the raw FeetToHydrant distance; the class stores both and derives
    ''' neither from the other.
    ''' </summary>
    <DataField("firehydrantdistance_id"), DataMember(Name:="FireHydrantDistanceId", EmitDefaultValue:=False)> Protected m_FireHydrantDistanceId As Int32
    <DataField("zonetype_id"), DataMember(Name:="ZoneTypeId", EmitDefaultValue:=False)> Protected m_ZoneTypeId As Int32
    <DataField("coveragetype_id"), DataMember(Name:="CoverageTypeId", EmitDefaultValue:=False)> Protected m_CoverageTypeId As Int32
    ''' <summary>
    ''' Scalar cost in its own column, separate from the ReplacementCostEstimate object declared
    ''' with the properties.
    ''' </summary>
    <DataField("replacement_cost"), DataMember(Name:="ReplacementCost", EmitDefaultValue:=False)> Protected m_ReplacementCost As Decimal
    ''' <summary>
    ''' Guid.Empty is the default, so an unset identifier is left out of serialized output.
    ''' </summary>
    <DataField("Package_Sync_Identifier"), DataMember(Name:="PackageSyncIdentifier", EmitDefaultValue:=False)> Protected m_PackageSyncIdentifier As Guid

#End Region

#Region "Functions"

    ''' <summary>
    ''' Together with ParentUnitNumFieldName, reports which property and which column hold this
    ''' building's unit number. Both strings must stay aligned with UnitNum's member name and the
    ''' DataField of m_FarmBarnBuildingNum.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
        Return "FarmBarnBuildingNum"
    End Function
    Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
        Return "farmbarnbuilding_num"
    End Function

    ''' <summary>
    ''' Has an empty body, so calling it leaves every field of this building unchanged whatever
    ''' parentDatas holds.
    ''' </summary>
    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
    End Sub
    ''' <summary>
    ''' Every setter in the class hands SetFieldValue the DataMember name of its backing field.
    ''' Here, and in UnitNum, ConstructionTypeId, ProtectionClassId and FeetToFireHydrant, that name
    ''' differs from the property name, so renaming the property must leave the string alone.
    ''' </summary>
    Public Property DisplayNum() As Integer Implements IPDetObjWithDisplayNum.DisplayNum
        Get
            Return m_FarmBarnBuildingDisplayNum
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_FarmBarnBuildingDisplayNum, Value, "FarmBarnBuildingDisplayNum", True)
        End Set
    End Property
    ''' <summary>
    ''' Passes the Coverages property rather than m_Coverages, so the lazy getter supplies an empty
    ''' collection when none exists and the helper never receives Nothing.
    ''' </summary>
    Public Function GetCoverageCodeIds() As Integer() Implements IPDetObjWithCoverages.GetCoverageCodeIds
        Return InsObjectBase.GenerateCoverageCodeIds(Coverages)
    End Function
    ''' <summary>
    ''' Whitespace-only text does not survive serialization: OnSerializingMethod clears it and
    ''' OnSerializedMethod puts back String.Empty.
    ''' </summary>
    Public Property Dimensions() As String
        Get
            Return m_Dimensions
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(m_Dimensions, Value, "Dimensions", True)
        End Set
    End Property
    ''' <summary>
    ''' The getter never returns Nothing, even after the setter is given Nothing, because the next
    ''' read replaces it with a new, empty IdValue.
    ''' </summary>
    Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
        Get
            ' Assigns the field directly rather than calling the setter, so creating the
            ' placeholder does not go through SetFieldValue.
            If m_PackageUnitNum Is Nothing Then
                m_PackageUnitNum = New IdValue
            End If
            Return m_PackageUnitNum
        End Get
        Set(ByVal Value As IdValue)
            Me.SetFieldValue(m_PackageUnitNum, Value, "PackageUnitNum", True)
        End Set
    End Property
    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(m_Description, Value, "Description", True)
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes m_FarmBarnBuildingNum under the member name FarmBarnBuildingNum, with the
    ''' same lazy guard as PackageUnitNum.
    ''' </summary>
    Public Property UnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.UnitNum
        Get
            If m_FarmBarnBuildingNum Is Nothing Then
                m_FarmBarnBuildingNum = New IdValue
            End If
            Return m_FarmBarnBuildingNum
        End Get
        Set(ByVal Value As IdValue)
            Me.SetFieldValue(m_FarmBarnBuildingNum, Value, "FarmBarnBuildingNum", True)
        End Set
    End Property
    ''' <summary>
    ''' A plain Integer with no lazy IdValue, unlike UnitNum and PackageUnitNum.
    ''' </summary>
    Public Property LocationNum() As Integer
        Get
            Return m_LocationNum
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_LocationNum, Value, "LocationNum", True)
        End Set
    End Property
    Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_PackagePartNum, Value, "PackagePartNum", True)
        End Set
    End Property
    ''' <summary>
    ''' Interface-facing name for the farm construction type id; the value is stored under
    ''' FarmConstructionTypeId.
    ''' </summary>
    Public Property ConstructionTypeId() As Integer Implements IPDetObjWithConstructionType.ConstructionTypeId
        Get
            Return m_FarmConstructionTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_FarmConstructionTypeId, Value, "FarmConstructionTypeId", True)
        End Set
    End Property
    Public Property FarmStructureTypeId() As Integer
        Get
            Return m_FarmStructureTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_FarmStructureTypeId, Value, "FarmStructureTypeId", True)
        End Set
    End Property
    Public Property FarmTypeId() As Integer
        Get
            Return m_FarmTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_FarmTypeId, Value, "FarmTypeId", True)
        End Set
    End Property
    Public Property NumberOfSolidFuelBurningUnits() As Integer
        Get
            Return m_NumberOfSolidFuelBurningUnits
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_NumberOfSolidFuelBurningUnits, Value, "NumberOfSolidFuelBurningUnits", True)
        End Set
    End Property
    ''' <summary>
    ''' Interface-facing name for the farm protection class id, stored under
    ''' FarmProtectionClassTypeId; distinct from the ProtectionClass string property.
    ''' </summary>
    Public Property ProtectionClassId() As Integer Implements Interfaces.IPDetObjWithProtectionClass.ProtectionClassId
        Get
            Return m_FarmProtectionClassTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_FarmProtectionClassTypeId, Value, "FarmProtectionClassTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' Total square feet, stored as given; no relation to MercantileSquareFeet, ApartmentSquareFeet
    ''' or OfficeSquareFeet is enforced.
    ''' </summary>
    Public Property SquareFeet() As Integer
        Get
            Return m_SquareFeet
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_SquareFeet, Value, "SquareFeet", True)
        End Set
    End Property
    ''' <summary>
    ''' Stores the InsDateTime as given; the empty/nothing normalisation happens only in the
    ''' serialization hooks.
    ''' </summary>
    Public Property VacancyFromDate() As InsDateTime
        Get
            Return m_VacancyFromDate
        End Get
        Set(ByVal Value As InsDateTime)
            Me.SetFieldValue(m_VacancyFromDate, Value, "VacancyFromDate", True)
        End Set
    End Property
    ''' <summary>
    ''' No ordering check against VacancyFromDate is made, so a to date earlier than the from date
    ''' is stored as given.
    ''' </summary>
    Public Property VacancyToDate() As InsDateTime
        Get
            Return m_VacancyToDate
        End Get
        Set(ByVal Value As InsDateTime)
            Me.SetFieldValue(m_VacancyToDate, Value, "VacancyToDate", True)
        End Set
    End Property
    ''' <summary>
    ''' Only stores the Decimal; nothing in this class derives it from PremiumWritten or
    ''' PremiumFullterm.
    ''' </summary>
    Public Property PremiumChangeWritten() As Decimal
        Get
            Return m_PremiumChangeWritten
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue(m_PremiumChangeWritten, Value, "PremiumChangeWritten", True)
        End Set
    End Property
    Public Property PremiumFullterm() As Decimal
        Get
            Return m_PremiumFullterm
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue(m_PremiumFullterm, Value, "PremiumFullterm", True)
        End Set
    End Property
    Public Property PremiumWritten() As Decimal
        Get
            Return m_PremiumWritten
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue(m_PremiumWritten, Value, "PremiumWritten", True)
        End Set
    End Property
    ''' <summary>
    ''' Not validated: any Integer, including 0, is accepted, and 0 is omitted when serialized.
    ''' </summary>
    Public Property YearBuilt() As Integer
        Get
            Return m_YearBuilt
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_YearBuilt, Value, "YearBuilt", True)
        End Set
    End Property
    Public Property OccupancyCodeId() As Integer
        Get
            Return m_OccupancyCodeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_OccupancyCodeId, Value, "OccupancyCodeId", True)
        End Set
    End Property
    ''' <summary>
    ''' The setter does not clamp, so values outside 0 to 100 are stored as given.
    ''' </summary>
    Public Property PercentOccupied() As Integer
        Get
            Return m_PercentOccupied
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_PercentOccupied, Value, "PercentOccupied", True)
        End Set
    End Property
    Public Property NumberOfStories() As Integer
        Get
            Return m_NumberOfStories
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_NumberOfStories, Value, "NumberOfStories", True)
        End Set
    End Property
    Public Property NumberOfUnitsPerBuilding() As Integer
        Get
            Return m_NumberOfUnitsPerBuilding
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_NumberOfUnitsPerBuilding, Value, "NumberOfUnitsPerBuilding", True)
        End Set
    End Property
    Public Property TotalNumberOfUnits() As Integer
        Get
            Return m_TotalNumberOfUnits
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_TotalNumberOfUnits, Value, "TotalNumberOfUnits", True)
        End Set
    End Property
    Public Property SeatingCapacity() As Integer
        Get
            Return m_SeatingCapacity
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_SeatingCapacity, Value, "SeatingCapacity", True)
        End Set
    End Property
    Public Property FireDepartmentName() As String
        Get
            Return m_FireDepartmentName
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(m_FireDepartmentName, Value, "FireDepartmentName", True)
        End Set
    End Property
    ''' <summary>
    ''' The property name differs from the field and member name FeetToHydrant, and the string
    ''' passed to SetFieldValue follows the member name.
    ''' </summary>
    Public Property FeetToFireHydrant() As Integer
        Get
            Return m_FeetToHydrant
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_FeetToHydrant, Value, "FeetToHydrant", True)
        End Set
    End Property
    Public Property MilesToFireDepartment() As Decimal
        Get
            Return m_MilesToFireDepartment
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue(m_MilesToFireDepartment, Value, "MilesToFireDepartment", True)
        End Set
    End Property
    Public Property Unincorporated() As Boolean
        Get
            Return m_Unincorporated
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_Unincorporated, Value, "Unincorporated", True)
        End Set
    End Property
    Public Property Sprinklered() As Boolean
        Get
            Return m_Sprinklered
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_Sprinklered, Value, "Sprinklered", True)
        End Set
    End Property
    Public Property EarthquakeBuildingClassificationTypeId() As Integer
        Get
            Return m_EarthquakeBuildingClassificationTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_EarthquakeBuildingClassificationTypeId, Value, "EarthquakeBuildingClassificationTypeId", True)
        End Set
    End Property
    Public Property ProtectiveDeviceTypeId() As Integer
        Get
            Return m_ProtectiveDeviceTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_ProtectiveDeviceTypeId, Value, "ProtectiveDeviceTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' May return Nothing on a freshly constructed object because its field has no initializer.
    ''' After a serialization round trip it returns String.Empty instead.
    ''' </summary>
    Public Property ProtectiveDevicesDescription() As String
        Get
            Return m_ProtectiveDevicesDescription
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(m_ProtectiveDevicesDescription, Value, "ProtectiveDevicesDescription", True)
        End Set
    End Property
    Public Property WaterBackupAndSumpOverflow() As Boolean
        Get
            Return m_WaterBackupAndSumpOverflow
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_WaterBackupAndSumpOverflow, Value, "WaterBackupAndSumpOverflow", True)
        End Set
    End Property
    Public Property Vacant() As Boolean
        Get
            Return m_Vacant
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_Vacant, Value, "Vacant", True)
        End Set
    End Property
    Public Property NumberOfSwimmingPools() As Integer
        Get
            Return m_NumberOfSwimmingPools
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_NumberOfSwimmingPools, Value, "NumberOfSwimmingPools", True)
        End Set
    End Property
    Public Property AlarmGradeTypeId() As Integer
        Get
            Return m_AlarmGradeTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_AlarmGradeTypeId, Value, "AlarmGradeTypeId", True)
        End Set
    End Property
    Public Property ExtentOfProtectionTypeId() As Integer
        Get
            Return m_ExtentOfProtectionTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_ExtentOfProtectionTypeId, Value, "ExtentOfProtectionTypeId", True)
        End Set
    End Property
    Public Property HayInBarnYesNoId() As Integer
        Get
            Return m_HayInBarnYesNoId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_HayInBarnYesNoId, Value, "HayInBarnYesNoId", True)
        End Set
    End Property
    Public Property SprinklerTypeId() As Integer
        Get
            Return m_SprinklerTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_SprinklerTypeId, Value, "SprinklerTypeId", True)
        End Set
    End Property
    Public Property BurglaryRobberyProtectiveSafeguardTypeId() As Integer
        Get
            Return m_BurglaryRobberyProtectiveSafeguardTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_BurglaryRobberyProtectiveSafeguardTypeId, Value, "BurglaryRobberyProtectiveSafeguardTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' Same Nothing-until-serialized behaviour as ProtectiveDevicesDescription, since its field
    ''' also lacks an initializer.
    ''' </summary>
    Public Property BurglaryRobberyProtectiveSafeguardDescription() As String
        Get
            Return m_BurglaryRobberyProtectiveSafeguardDescription
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(m_BurglaryRobberyProtectiveSafeguardDescription, Value, "BurglaryRobberyProtectiveSafeguardDescription", True)
        End Set
    End Property
    Public Property BurglaryAlarmSystemTypeId() As Integer
        Get
            Return m_BurglaryAlarmSystemTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_BurglaryAlarmSystemTypeId, Value, "BurglaryAlarmSystemTypeId", True)
        End Set
    End Property
    Public Property HasRoofTank() As Boolean
        Get
            Return m_HasRoofTank
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_HasRoofTank, Value, "HasRoofTank", True)
        End Set
    End Property
    Public Property HasOpenSides() As Boolean
        Get
            Return m_HasOpenSides
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_HasOpenSides, Value, "HasOpenSides", True)
        End Set
    End Property
    Public Property CoverageFormTypeId() As Integer
        Get
            Return m_CoverageFormTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_CoverageFormTypeId, Value, "CoverageFormTypeId", True)
        End Set
    End Property
    Public Property SteelTypeId() As Integer
        Get
            Return m_SteelTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_SteelTypeId, Value, "SteelTypeId", True)
        End Set
    End Property
    Public Property WatchmanServiceTypeId() As Integer
        Get
            Return m_WatchmanServiceTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_WatchmanServiceTypeId, Value, "WatchmanServiceTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' Free-text protection class, separate from the id-valued ProtectionClassId. It starts as
    ''' Nothing, and whitespace-only text is dropped when serializing.
    ''' </summary>
    Public Property ProtectionClass() As String
        Get
            Return m_ProtectionClass
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(m_ProtectionClass, Value, "ProtectionClass", True)
        End Set
    End Property
    ''' <summary>
    ''' Starts as Nothing like ProtectionClass and follows the same blank-to-Nothing-to-empty cycle
    ''' during serialization.
    ''' </summary>
    Public Property BCEGC() As String
        Get
            Return m_BCEGC
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(m_BCEGC, Value, "BCEGC", True)
        End Set
    End Property
    Public Property HasSubStandardHeatingAndCooking() As Boolean
        Get
            Return m_HasSubStandardHeatingAndCooking
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_HasSubStandardHeatingAndCooking, Value, "HasSubStandardHeatingAndCooking", True)
        End Set
    End Property
    Public Property HasSubStandardWiring() As Boolean
        Get
            Return m_HasSubStandardWiring
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_HasSubStandardWiring, Value, "HasSubStandardWiring", True)
        End Set
    End Property
    Public Property HasSubStandardConversion() As Boolean
        Get
            Return m_HasSubStandardConversion
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_HasSubStandardConversion, Value, "HasSubStandardConversion", True)
        End Set
    End Property
    Public Property HasSubStandardPhysicalConditionsAndHousekeeping() As Boolean
        Get
            Return m_HasSubStandardPhysicalConditionsAndHousekeeping
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_HasSubStandardPhysicalConditionsAndHousekeeping, Value, "HasSubStandardPhysicalConditionsAndHousekeeping", True)
        End Set
    End Property
    Public Property HasSubStandardExposure() As Boolean
        Get
            Return m_HasSubStandardExposure
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_HasSubStandardExposure, Value, "HasSubStandardExposure", True)
        End Set
    End Property
    ''' <summary>
    ''' Typed Short to match its Int16 field, so callers passing an Integer must stay within the
    ''' 16-bit range.
    ''' </summary>
    Public Property InsuredIsTypeId() As Short
        Get
            Return m_InsuredIsTypeId
        End Get
        Set(ByVal Value As Short)
            Me.SetFieldValue(m_InsuredIsTypeId, Value, "InsuredIsTypeId", True)
        End Set
    End Property
    Public Property IsNonOwnerOccupied() As Boolean
        Get
            Return m_IsNonOwnerOccupied
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_IsNonOwnerOccupied, Value, "IsNonOwnerOccupied", True)
        End Set
    End Property
    Public Property HasTankerOrWaterSourceException() As Boolean
        Get
            Return m_HasTankerOrWaterSourceException
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_HasTankerOrWaterSourceException, Value, "HasTankerOrWaterSourceException", True)
        End Set
    End Property
    Public Property ValuationMethodTypeId() As Integer
        Get
            Return m_ValuationMethodTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_ValuationMethodTypeId, Value, "ValuationMethodTypeId", True)
        End Set
    End Property
    Public Property NumberOfFamiliesId() As Integer
        Get
            Return m_NumberOfFamiliesId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_NumberOfFamiliesId, Value, "NumberOfFamiliesId", True)
        End Set
    End Property
    ''' <summary>
    ''' Typed Short to match its Int16 field, so values must fit -32768 to 32767.
    ''' </summary>
    Public Property FarmBarnbuildingCategoryId() As Short
        Get
            Return m_FarmBarnbuildingCategoryId
        End Get
        Set(ByVal Value As Short)
            Me.SetFieldValue(m_FarmBarnbuildingCategoryId, Value, "FarmBarnbuildingCategoryId", True)
        End Set
    End Property
    Public Property MercantileSquareFeet() As Integer
        Get
            Return m_MercantileSquareFeet
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_MercantileSquareFeet, Value, "MercantileSquareFeet", True)
        End Set
    End Property
    Public Property ApartmentSquareFeet() As Integer
        Get
            Return m_ApartmentSquareFeet
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_ApartmentSquareFeet, Value, "ApartmentSquareFeet", True)
        End Set
    End Property
    Public Property OfficeSquareFeet() As Integer
        Get
            Return m_OfficeSquareFeet
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_OfficeSquareFeet, Value, "OfficeSquareFeet", True)
        End Set
    End Property
    Public Property OpenBar() As Boolean
        Get
            Return m_OpenBar
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_OpenBar, Value, "OpenBar", True)
        End Set
    End Property
    Public Property ClosingBeforeMidnight() As Boolean
        Get
            Return m_ClosingBeforeMidnight
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_ClosingBeforeMidnight, Value, "ClosingBeforeMidnight", True)
        End Set
    End Property
    Public Property IsPackage() As Boolean
        Get
            Return m_IsPackage
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_IsPackage, Value, "IsPackage", True)
        End Set
    End Property
    Public Property HasCountyLiquorLicense() As Boolean
        Get
            Return m_HasCountyLiquorLicense
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_HasCountyLiquorLicense, Value, "HasCountyLiquorLicense", True)
        End Set
    End Property
    Public Property HasLiveEntertainment() As Boolean
        Get
            Return m_HasLiveEntertainment
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_HasLiveEntertainment, Value, "HasLiveEntertainment", True)
        End Set
    End Property
    Public Property AtLocationSpecifiedMonths() As Boolean
        Get
            Return m_AtLocationSpecifiedMonths
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_AtLocationSpecifiedMonths, Value, "AtLocationSpecifiedMonths", True)
        End Set
    End Property
    Public Property NumberOfPoolTablesTypeId() As Integer
        Get
            Return m_NumberOfPoolTablesTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_NumberOfPoolTablesTypeId, Value, "NumberOfPoolTablesTypeId", True)
        End Set
    End Property
    Public Property HasManualDiscount() As Boolean
        Get
            Return m_HasManualDiscount
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_HasManualDiscount, Value, "HasManualDiscount", True)
        End Set
    End Property
    Public Property HasPoolTables() As Boolean
        Get
            Return m_HasPoolTables
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(m_HasPoolTables, Value, "HasPoolTables", True)
        End Set
    End Property
    ''' <summary>
    ''' Implements the IPDetObjWithAddedDeletedImageNum member; stored as given with no check
    ''' against DeletedImageNum.
    ''' </summary>
    Public Property AddedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.AddedImageNum
        Get
            Return m_AddedImageNum
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_AddedImageNum, Value, "AddedImageNum", True)
        End Set
    End Property
    Public Property DeletedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.DeletedImageNum
        Get
            Return m_DeletedImageNum
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_DeletedImageNum, Value, "DeletedImageNum", True)
        End Set
    End Property
    Public Property FireHydrantDistanceId() As Integer
        Get
            Return m_FireHydrantDistanceId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_FireHydrantDistanceId, Value, "FireHydrantDistanceId", True)
        End Set
    End Property
    Public Property ZoneTypeId() As Integer
        Get
            Return m_ZoneTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_ZoneTypeId, Value, "ZoneTypeId", True)
        End Set
    End Property
    Public Property CoverageTypeId() As Integer
        Get
            Return m_CoverageTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_CoverageTypeId, Value, "CoverageTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' Carries DataMember but no DataField, so it is serialized with the object but not mapped to a
    ''' FarmBarnBuilding column; it is also registered as a child in Children.
    ''' </summary>
    <DataMember(Name:="ReplacementCostEstimate", EmitDefaultValue:=False)> _
    Private m_ReplacementCostEstimate As BuildingCostEstimate
    ''' <summary>
    ''' Unlike the collection getters, this getter creates nothing, so it returns Nothing until a
    ''' value is assigned. Its setter passes False as SetFieldValue's flag, like the collection
    ''' setters.
    ''' </summary>
    Public Property ReplacementCostEstimate As BuildingCostEstimate
        Get
            Return m_ReplacementCostEstimate
        End Get
        Set(value As BuildingCostEstimate)
            Me.SetFieldValue(m_ReplacementCostEstimate, value, "ReplacementCostEstimate", False)
        End Set
    End Property

    ''' <summary>
    ''' Scalar companion to ReplacementCostEstimate; setting one never updates the other.
    ''' </summary>
    Public Property ReplacementCost As Decimal
        Get
            Return m_ReplacementCost
        End Get
        Set(value As Decimal)
            Me.SetFieldValue(m_ReplacementCost, value, "ReplacementCost", True)
        End Set
    End Property

    ''' <summary>
    ''' Stored as given; Guid.Empty is omitted from serialized output.
    ''' </summary>
    Public Property PackageSyncIdentifier As Guid
        Get
            Return m_PackageSyncIdentifier
        End Get
        Set(value As Guid)
            Me.SetFieldValue(m_PackageSyncIdentifier, value, "PackageSyncIdentifier", True)
        End Set
    End Property
#End Region

#Region "Collections"

    ''' <summary>
    ''' LinkTable names the link table, its key columns and the extra columns stored per link, and
    ''' CoverageExposure tags the collection with the barnsBuildings exposure. Every InsCollection
    ''' setter in this region passes False as SetFieldValue's flag, while Updates and MobileHome
    ''' pass True.
    ''' </summary>
    <LinkTable("FarmBarnBuildingCoverageLink", {"policy_id", "policyimage_num", "location_num", "farmbarnbuilding_num", "coverage_num"},
               {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})> _
    <CoverageExposure(CoverageExposureID.barnsBuildings)>
    Public Property Coverages() As InsCollection(Of Coverage)
        Get
            ' Lazily creates the collection by direct field assignment, so merely reading the
            ' property never goes through SetFieldValue.
            If m_Coverages Is Nothing Then
                m_Coverages = New InsCollection(Of Coverage)
            End If
            Return m_Coverages
        End Get
        Set(ByVal Value As InsCollection(Of Coverage))
            Me.SetFieldValue(Of InsCollection(Of Coverage))(m_Coverages, Value, "Coverages", False)
        End Set
    End Property
    ''' <summary>
    ''' Key list places location_num last, unlike the Coverages link, so link key order cannot be
    ''' assumed to be the same across these attributes.
    ''' </summary>
    <LinkTable("FarmBarnBuildingScheduledCoverageLink", {"policy_id", "policyimage_num", "farmbarnbuilding_num", "scheduledcoverage_num", "location_num"},
               {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})> _
    Public Property ScheduledCoverages() As InsCollection(Of ScheduledCoverage)
        Get
            If m_ScheduledCoverages Is Nothing Then
                m_ScheduledCoverages = New InsCollection(Of ScheduledCoverage)
            End If
            Return m_ScheduledCoverages
        End Get
        Set(ByVal Value As InsCollection(Of ScheduledCoverage))
            Me.SetFieldValue(Of InsCollection(Of ScheduledCoverage))(m_ScheduledCoverages, Value, "ScheduledCoverages", False)
        End Set
    End Property
    <LinkTable("FarmBarnBuildingAdditionalInterestLink", {"policy_id", "policyimage_num", "location_num", "farmbarnbuilding_num", "additionalinterest_num"},
               {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})> _
    Public Property AdditionalInterests() As InsCollection(Of AdditionalInterest)
        Get
            If m_AdditionalInterests Is Nothing Then
                m_AdditionalInterests = New InsCollection(Of AdditionalInterest)
            End If
            Return m_AdditionalInterests
        End Get
        Set(ByVal Value As InsCollection(Of AdditionalInterest))
            Me.SetFieldValue(Of InsCollection(Of AdditionalInterest))(m_AdditionalInterests, Value, "AdditionalInterests", False)
        End Set
    End Property
    ''' <summary>
    ''' Implements IPDetObjWithModifiers.Modifiers, so interface callers get the same lazily created
    ''' collection.
    ''' </summary>
    <LinkTable("FarmBarnBuildingModifierLink", {"policy_id", "policyimage_num", "location_num", "farmbarnbuilding_num", "modifier_num"},
               {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})> _
    Public Property Modifiers() As InsCollection(Of Modifier) Implements IPDetObjWithModifiers.Modifiers
        Get
            If m_Modifiers Is Nothing Then
                m_Modifiers = New InsCollection(Of Modifier)
            End If
            Return m_Modifiers
        End Get
        Set(ByVal Value As InsCollection(Of Modifier))
            Me.SetFieldValue(Of InsCollection(Of Modifier))(m_Modifiers, Value, "Modifiers", False)
        End Set
    End Property
    ''' <summary>
    ''' Has no LinkTable attribute, unlike the other collections, though it is serialized and
    ''' registered in Children like them.
    ''' </summary>
    Public Property OptionalCoverageEs() As InsCollection(Of OptionalCoverageE)
        Get
            If m_OptionalCoverageEs Is Nothing Then
                m_OptionalCoverageEs = New InsCollection(Of OptionalCoverageE)
            End If
            Return m_OptionalCoverageEs
        End Get
        Set(ByVal Value As InsCollection(Of OptionalCoverageE))
            Me.SetFieldValue(Of InsCollection(Of OptionalCoverageE))(m_OptionalCoverageEs, Value, "OptionalCoverageEs", False)
        End Set
    End Property
    <DataMember(Name:="Updates", EmitDefaultValue:=False)> _
    Protected m_Updates As Updates
    ''' <summary>
    ''' Creates a new Updates and immediately calls ResetIsChanged on it, so the placeholder made by
    ''' reading the property starts with its changed state reset. The setter passes True as its
    ''' flag, unlike the collection setters.
    ''' </summary>
    Public Property Updates() As Updates
        Get
            If m_Updates Is Nothing Then
                m_Updates = New Updates
                m_Updates.ResetIsChanged()
            End If
            Return m_Updates
        End Get
        Set(ByVal Value As Updates)
            Me.SetFieldValue(Of Updates)(m_Updates, Value, "Updates", True)
        End Set
    End Property
    ''' <summary>
    ''' Link key omits location_num: a classification link is identified by policy, image, building
    ''' and classification number only.
    ''' </summary>
    <LinkTable("FarmBarnBuildingClassificationLink", {"policy_id", "policyimage_num", "farmbarnbuilding_num", "classification_num"},
               {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
    Public Property Classifications() As InsCollection(Of Classification)
        Get
            If m_Classifications Is Nothing Then
                m_Classifications = New InsCollection(Of Classification)
            End If
            Return m_Classifications
        End Get
        Set(ByVal Value As InsCollection(Of Classification))
            Me.SetFieldValue(Of InsCollection(Of Classification))(m_Classifications, Value, "Classifications", False)
        End Set
    End Property
    ''' <summary>
    ''' Same lazy pattern; key includes location_num and inclusionexclusion_num, with
    ''' packagepart_num as a non-key column.
    ''' </summary>
    <LinkTable("FarmBarnBuildingInclusionExclusionLink", {"policy_id", "policyimage_num", "location_num", "farmbarnbuilding_num", "inclusionexclusion_num"},
               {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
    Public Property InclusionsExclusions() As InsCollection(Of InclusionExclusion)
        Get
            If m_InclusionsExclusions Is Nothing Then
                m_InclusionsExclusions = New InsCollection(Of InclusionExclusion)
            End If
            Return m_InclusionsExclusions
        End Get
        Set(ByVal Value As InsCollection(Of InclusionExclusion))
            Me.SetFieldValue(Of InsCollection(Of InclusionExclusion))(m_InclusionsExclusions, Value, "InclusionsExclusions", False)
        End Set
    End Property
    ''' <summary>
    ''' Same lazy pattern; classification codes link through their own table, separate from the
    ''' Classifications link.
    ''' </summary>
    <LinkTable("FarmBarnBuildingClassificationCodeLink", {"policy_id", "policyimage_num", "location_num", "farmbarnbuilding_num", "classificationcode_num"},
               {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
    Public Property ClassificationCodes() As InsCollection(Of ClassificationCode)
        Get
            If m_ClassificationCodes Is Nothing Then
                m_ClassificationCodes = New InsCollection(Of ClassificationCode)
            End If
            Return m_ClassificationCodes
        End Get
        Set(ByVal Value As InsCollection(Of ClassificationCode))
            Me.SetFieldValue(Of InsCollection(Of ClassificationCode))(m_ClassificationCodes, Value, "ClassificationCodes", False)
        End Set
    End Property
    ''' <summary>
    ''' Same lazy pattern; GL classifications have their own link table, separate from both
    ''' classification links above.
    ''' </summary>
    <LinkTable("FarmBarnBuildingGLClassificationLink", {"policy_id", "policyimage_num", "location_num", "farmbarnbuilding_num", "glclassification_num"},
               {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
    Public Property GLClassifications() As InsCollection(Of GLClassification)
        Get
            If m_GLClassifications Is Nothing Then
                m_GLClassifications = New InsCollection(Of GLClassification)
            End If
            Return m_GLClassifications
        End Get
        Set(ByVal Value As InsCollection(Of GLClassification))
            Me.SetFieldValue(Of InsCollection(Of GLClassification))(m_GLClassifications, Value, "GLClassifications", False)
        End Set
    End Property
    ''' <summary>
    ''' Backing field declared beside its property, unlike the collection fields gathered further
    ''' down.
    ''' </summary>
    <DataMember(Name:="MobileHome", EmitDefaultValue:=False)> _
    Protected m_MobileHome As MobileHome
    ''' <summary>
    ''' A single child object whose link omits both location_num and packagepart_num. Its getter
    ''' mirrors Updates by creating a placeholder and calling ResetIsChanged on it.
    ''' </summary>
    <LinkTable("FarmBarnBuildingMobileHomeLink", {"policy_id", "policyimage_num", "farmbarnbuilding_num", "mobilehome_num"},
                {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date"})>
    Public Property MobileHome() As MobileHome
        Get
            If m_MobileHome Is Nothing Then
                m_MobileHome = New MobileHome
                m_MobileHome.ResetIsChanged()
            End If
            Return m_MobileHome
        End Get
        Set(ByVal value As MobileHome)
            Me.SetFieldValue(Of MobileHome)(m_MobileHome, value, "MobileHome", True)
        End Set
    End Property
    ''' <summary>
    ''' Per-instance registry of child accessors. It is NonSerialized and has no DataMember, so it
    ''' is never written and is rebuilt on the first read of Children after construction or
    ''' deserialization.
    ''' </summary>
    <NonSerialized()>
    Private m_Children As Children(Of BarnBuilding)
    ''' <summary>
    ''' Each collection field's DataMember name equals its property name and the name used in
    ''' SetFieldValue and Children.Add; all of these fields start as Nothing until a getter creates
    ''' them.
    ''' </summary>
    <DataMember(Name:="AdditionalInterests", EmitDefaultValue:=False)>
    Protected m_AdditionalInterests As InsCollection(Of AdditionalInterest)
    <DataMember(Name:="ClassificationCodes", EmitDefaultValue:=False)>
    Protected m_ClassificationCodes As InsCollection(Of ClassificationCode)
    <DataMember(Name:="Classifications", EmitDefaultValue:=False)>
    Protected m_Classifications As InsCollection(Of Classification)
    <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
    Protected m_Coverages As InsCollection(Of Coverage)
    <DataMember(Name:="GLClassifications", EmitDefaultValue:=False)>
    Protected m_GLClassifications As InsCollection(Of GLClassification)
    <DataMember(Name:="InclusionsExclusions", EmitDefaultValue:=False)>
    Protected m_InclusionsExclusions As InsCollection(Of InclusionExclusion)
    <DataMember(Name:="Modifiers", EmitDefaultValue:=False)>
    Protected m_Modifiers As InsCollection(Of Modifier)
    <DataMember(Name:="OptionalCoverageEs", EmitDefaultValue:=False)>
    Protected m_OptionalCoverageEs As InsCollection(Of OptionalCoverageE)
    <DataMember(Name:="ScheduledCoverages", EmitDefaultValue:=False)>
    Protected m_ScheduledCoverages As InsCollection(Of ScheduledCoverage)
    ''' <summary>
    ''' Builds the registry once per instance: it passes MyBase.Children to the new registry, then
    ''' adds twelve entries, each pairing a property name with a getter and setter lambda over the
    ''' instance. The getters go through the properties, so walking the registry creates empty
    ''' collections, Updates and MobileHome, while ReplacementCostEstimate can still yield Nothing.
    ''' A new child property needs an entry here before code using Children can see it.
    ''' </summary>
    Public Overloads Overrides ReadOnly Property Children As Children
        Get
            If m_Children Is Nothing Then
                m_Children = New Children(Of BarnBuilding)(MyBase.Children)
                ' Setter lambdas assign through the public properties, so a replacement made
                ' through the registry follows the same SetFieldValue path as a direct assignment.
                m_Children.Add(Of InsCollection(Of Coverage))("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
                m_Children.Add(Of InsCollection(Of ScheduledCoverage))("ScheduledCoverages", Function(x) x.ScheduledCoverages, Sub(x, y) x.ScheduledCoverages = y)
                m_Children.Add(Of InsCollection(Of AdditionalInterest))("AdditionalInterests", Function(x) x.AdditionalInterests, Sub(x, y) x.AdditionalInterests = y)
                m_Children.Add(Of InsCollection(Of Modifier))("Modifiers", Function(x) x.Modifiers, Sub(x, y) x.Modifiers = y)
                m_Children.Add(Of InsCollection(Of OptionalCoverageE))("OptionalCoverageEs", Function(x) x.OptionalCoverageEs, Sub(x, y) x.OptionalCoverageEs = y)
                m_Children.Add(Of Updates)("Updates", Function(x) x.Updates, Sub(x, y) x.Updates = y)
                m_Children.Add(Of InsCollection(Of Classification))("Classifications", Function(x) x.Classifications, Sub(x, y) x.Classifications = y)
                m_Children.Add(Of InsCollection(Of InclusionExclusion))("InclusionsExclusions", Function(x) x.InclusionsExclusions, Sub(x, y) x.InclusionsExclusions = y)
                m_Children.Add(Of InsCollection(Of ClassificationCode))("ClassificationCodes", Function(x) x.ClassificationCodes, Sub(x, y) x.ClassificationCodes = y)
                m_Children.Add(Of InsCollection(Of GLClassification))("GLClassifications", Function(x) x.GLClassifications, Sub(x, y) x.GLClassifications = y)
                m_Children.Add(Of MobileHome)("MobileHome", Function(x) x.MobileHome, Sub(x, y) x.MobileHome = y)
                ' The only entry whose getter can return Nothing, because ReplacementCostEstimate
                ' has no lazy creation.
                m_Children.Add(Of BuildingCostEstimate)("ReplacementCostEstimate", Function(x) x.ReplacementCostEstimate, Sub(x, y) x.ReplacementCostEstimate = y)
            End If
            Return m_Children
        End Get
    End Property
#End Region

#Region "Constructor and destructor"
    ''' <summary>
    ''' Data contract deserialization builds the object without running this constructor or the
    ''' field initializers. That is why OnDeserializedMethod restores the string and date fields.
    ''' </summary>
    Public Sub New()
    End Sub
#End Region

#Region "OnSerializing OnSerialized Methods"
    ''' <summary>
    ''' Runs just before the object is written. Empty or whitespace-only strings become Nothing so
    ''' EmitDefaultValue=False omits them, and empty vacancy dates are switched to their nothing
    ''' state. Example: Description = "   " becomes Nothing and is left out of the output;
    ''' OnSerializedMethod then sets it to String.Empty, so the spaces are gone from the live object
    ''' too.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Dimensions) Then m_Dimensions = Nothing
        If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        If String.IsNullOrWhiteSpace(m_FireDepartmentName) Then m_FireDepartmentName = Nothing
        If String.IsNullOrWhiteSpace(m_ProtectiveDevicesDescription) Then m_ProtectiveDevicesDescription = Nothing
        If String.IsNullOrWhiteSpace(m_BurglaryRobberyProtectiveSafeguardDescription) Then m_BurglaryRobberyProtectiveSafeguardDescription = Nothing
        ' ProtectionClass and BCEGC may already be Nothing on a never-assigned object, and
        ' IsNullOrWhiteSpace treats that case the same as blank text.
        If String.IsNullOrWhiteSpace(m_ProtectionClass) Then m_ProtectionClass = Nothing
        If String.IsNullOrWhiteSpace(m_BCEGC) Then m_BCEGC = Nothing
        ' Dates use IsEmpty and SetToNothing instead of a Nothing check; the other two hooks
        ' reverse this with IsNothing and SetToEmpty.
        If m_VacancyFromDate.IsEmpty = True Then m_VacancyFromDate.SetToNothing()
        If m_VacancyToDate.IsEmpty = True Then m_VacancyToDate.SetToNothing()
    End Sub
    ''' <summary>
    ''' Runs after writing and puts back String.Empty and the empty date state for the values nulled
    ''' just before. Without it the live object would keep those Nothing values after every save.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Only the Nothing case is changed, so non-blank text passes through all three hooks
        ' untouched; for example, a Dimensions value of "40x60" is written and kept as is.
        If m_Dimensions Is Nothing Then m_Dimensions = String.Empty
        If m_Description Is Nothing Then m_Description = String.Empty
        If m_FireDepartmentName Is Nothing Then m_FireDepartmentName = String.Empty
        If m_ProtectiveDevicesDescription Is Nothing Then m_ProtectiveDevicesDescription = String.Empty
        If m_BurglaryRobberyProtectiveSafeguardDescription Is Nothing Then m_BurglaryRobberyProtectiveSafeguardDescription = String.Empty
        If m_ProtectionClass Is Nothing Then m_ProtectionClass = String.Empty
        If m_BCEGC Is Nothing Then m_BCEGC = String.Empty
        ' Only dates left in the nothing state by OnSerializingMethod are switched back; a set
        ' vacancy date is not affected.
        If m_VacancyFromDate.IsNothing = True Then m_VacancyFromDate.SetToEmpty()
        If m_VacancyToDate.IsNothing = True Then m_VacancyToDate.SetToEmpty()
    End Sub
    ''' <summary>
    ''' Runs after reading. A member absent from the stream, such as a blank string dropped by
    ''' OnSerializingMethod, stays Nothing because initializers did not run, so the same
    ''' replacements as OnSerializedMethod apply. Fields outside this list, like m_PackageUnitNum,
    ''' m_FarmBarnBuildingNum and the collections, rely on their lazy getters instead.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Dimensions Is Nothing Then m_Dimensions = String.Empty
        If m_Description Is Nothing Then m_Description = String.Empty
        If m_FireDepartmentName Is Nothing Then m_FireDepartmentName = String.Empty
        If m_ProtectiveDevicesDescription Is Nothing Then m_ProtectiveDevicesDescription = String.Empty
        If m_BurglaryRobberyProtectiveSafeguardDescription Is Nothing Then m_BurglaryRobberyProtectiveSafeguardDescription = String.Empty
        If m_ProtectionClass Is Nothing Then m_ProtectionClass = String.Empty
        If m_BCEGC Is Nothing Then m_BCEGC = String.Empty
        ' A date missing from the stream is switched to the empty state here, matching what an
        ' unset date looked like before it was written.
        If m_VacancyFromDate.IsNothing = True Then m_VacancyFromDate.SetToEmpty()
        If m_VacancyToDate.IsNothing = True Then m_VacancyToDate.SetToEmpty()
    End Sub
#End Region

End Class

#End Region

End Namespace
