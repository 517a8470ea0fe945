' Holds one section coverage of a policy location, with its rating and descriptive attributes and
' two child collections: coverages and additional interests. Each scalar field carries two tags. A
' DataField column name ties it to the table declared on the class. A DataMember name is used for
' data-contract serialization. Every property setter passes that member name to the inherited
' SetFieldValue. SetParentNums stamps the parent location number. The IdValue getters create an
' instance on demand, so they never return Nothing. Three serialization callbacks turn blank
' strings and empty dates into Nothing before writing and back into empty values after writing or
' reading.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization

Namespace Objects.Policy

''' <summary>
''' KnownType registers Coverage with the data-contract serializer. The DataTable attribute lists
''' four key columns: policy_id, policyimage_num, location_num and sectioncoverage_num. This class
''' fills the last two through LocationNum and UnitNum. The same four columns open the key lists of
''' both LinkTable attributes below, so renaming any of them means changing every list together.
''' </summary>
<Serializable()> <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<KnownType(GetType(Coverage))>
<DataTable("Connection_Company", "SectionCoverage", "", {"policy_id", "policyimage_num", "location_num", "sectioncoverage_num"})>
<Entity("SectionCoverageNameLink", "SectionCoverageAddressLink", "", "", False, True, True, True, True)>
<AdditionalInterestCollection("SectionCoverageAdditionalInterestLink", True)>
<CoverageCollection("SectionCoverageCoverageLink", True)>
<PolicyForm("assp_SectionCoveragePolicyFormLink_Delete")>
Public Class SectionCoverage
    Inherits InsPolicyEntity
    Implements IPDetObjWithSubCoverages
    Implements IPDetObjWithPackageUnitNum
    Implements IPDetObjWithAddedDeletedImageNum
    Implements ICoverageDefaultPlanRiskWithCoverages


#Region "Fields"
    ''' <summary>
    ''' Backing field for Applied. Its DataMember name differs from the property name, and the
    ''' Applied setter passes this DataMember name to SetFieldValue.
    ''' </summary>
    <DataField("coverage_default_plan_applied")> <DataMember(Name:="CoverageDefaultPlanApplied", EmitDefaultValue:=False)> Protected m_CoverageDefaultPlanApplied As Boolean
    ''' <summary>
    ''' Key of this section coverage within its location, exposed as UnitNum. The New IdValue
    ''' initializer runs only on ordinary construction. Neither the data-contract nor the binary
    ''' serializer runs field initializers, so the UnitNum getter still creates an IdValue whenever
    ''' this field is Nothing.
    ''' </summary>
    <DataField("sectioncoverage_num")> <DataMember(Name:="SectionCoverageNum", EmitDefaultValue:=False)> Protected m_SectionCoverageNum As New IdValue
    ''' <summary>
    ''' DisplayNum and PackagePartNum are plain integers set through IPDetObjWithPackageUnitNum;
    ''' this class neither assigns nor checks them itself.
    ''' </summary>
    <DataField("sectioncoverage_display_num")> <DataMember(Name:="DisplayNum", EmitDefaultValue:=False)> Protected m_DisplayNum As Integer
    <DataField("packagepart_num")> <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Protected m_PackagePartNum As Integer
    ''' <summary>
    ''' Unlike m_SectionCoverageNum, this field has no initializer and starts as Nothing; the
    ''' PackageUnitNum getter supplies an IdValue on first read.
    ''' </summary>
    <DataField("package_unit_num")> <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> Protected m_PackageUnitNum As IdValue
    <DataField("coverageexposure_id")> <DataMember(Name:="CoverageExposureId", EmitDefaultValue:=False)> Protected m_CoverageExposureId As Integer
    ''' <summary>
    ''' One of five InsDateTime fields, with the event and navigation dates below. The serialization
    ''' callbacks switch each of these between an empty state and a nothing state.
    ''' </summary>
    <DataField("eff_date")> <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> Protected m_EffectiveDate As InsDateTime
    ''' <summary>
    ''' Starts as String.Empty, and OnDeserializedMethod restores that after reading, so callers can
    ''' read Description without a null check. A whitespace-only value is left out when writing and
    ''' comes back as String.Empty.
    ''' </summary>
    <DataField("dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
    <DataField("describedlocation")> <DataMember(Name:="DescribedLocation", EmitDefaultValue:=False)> Protected m_DescribedLocation As Boolean
    ''' <summary>
    ''' Count kept next to the AdditionalInterests collection. Nothing in this class derives it from
    ''' that collection, so it holds only what is set or loaded.
    ''' </summary>
    <DataField("aicount", True)> <DataMember(Name:="AICount", EmitDefaultValue:=False)> Protected m_AICount As Integer
    <DataField("earthquakezone_id")> <DataMember(Name:="EarthquakeZoneId", EmitDefaultValue:=False)> Protected m_EarthquakeZoneId As Integer
    ''' <summary>
    ''' With EmitDefaultValue set to False, a zero Decimal is left out of serialized output. An
    ''' absent member reads back as zero, so zero still round-trips to the same value. The same
    ''' holds for the zero Integer and False Boolean fields throughout.
    ''' </summary>
    <DataField("estimatedreceipts")> <DataMember(Name:="EstimatedReceipts", EmitDefaultValue:=False)> Protected m_EstimatedReceipts As Decimal
    <DataField("numberofpersonsreceivingcare")> <DataMember(Name:="NumberOfPersonsReceivingCare", EmitDefaultValue:=False)> Protected m_NumberOfPersonsReceivingCare As Integer
    <DataField("numberofpeople")> <DataMember(Name:="NumberOfPeople", EmitDefaultValue:=False)> Protected m_NumberOfPeople As Integer
    <DataField("numberofhorses")> <DataMember(Name:="NumberOfHorses", EmitDefaultValue:=False)> Protected m_NumberOfHorses As Integer
    <DataField("numberofwells")> <DataMember(Name:="NumberOfWells", EmitDefaultValue:=False)> Protected m_NumberOfWells As Integer
    <DataField("premium_advance")> <DataMember(Name:="PremiumAdvance", EmitDefaultValue:=False)> Protected m_PremiumAdvance As Decimal
    <DataField("numberoffamilies")> <DataMember(Name:="NumberOfFamilies", EmitDefaultValue:=False)> Protected m_NumberOfFamilies As Integer
    ''' <summary>
    ''' Full-time headcount. The two part-time fields below split part-time staff by days worked: 41
    ''' to 179 days, and 1 to 40 days. NumberOfEmployees and NumberOfDomesticEmployees are further
    ''' independent fields, so no total is computed anywhere here.
    ''' </summary>
    <DataField("employees_fulltime")> <DataMember(Name:="EmployeesFulltime", EmitDefaultValue:=False)> Protected m_EmployeesFulltime As Integer
    <DataField("employees_parttime_41_179_days")> <DataMember(Name:="EmployeesParttime41To179Days", EmitDefaultValue:=False)> Protected m_EmployeesParttime41To179Days As Integer
    <DataField("employees_parttime_1_40_days")> <DataMember(Name:="EmployeesParttimeOneTo40Days", EmitDefaultValue:=False)> Protected m_EmployeesParttime1To40Days As Integer
    <DataField("offgroundpicking_included")> <DataMember(Name:="OffGroundPickingIncluded", EmitDefaultValue:=False)> Protected m_OffGroundPickingIncluded As Boolean
    <DataField("herbicides_included")> <DataMember(Name:="HerbicidesIncluded", EmitDefaultValue:=False)> Protected m_HerbicidesIncluded As Boolean
    ''' <summary>
    ''' Initialized like m_Description, so Calculation starts empty rather than Nothing; the
    ''' callbacks keep it that way across serialization.
    ''' </summary>
    <DataField("calc")> <DataMember(Name:="Calculation", EmitDefaultValue:=False)> Protected m_Calculation As String = String.Empty
    <DataField("interestinproperty")> <DataMember(Name:="InterestInProperty", EmitDefaultValue:=False)> Protected m_InterestInProperty As Decimal
    <DataField("liabilitytype_id")> <DataMember(Name:="LiabilityTypeId", EmitDefaultValue:=False)> Protected m_LiabilityTypeId As Integer
    ''' <summary>
    ''' Location key, filled from the parent by SetParentNums. This field is Private while its
    ''' neighbours are Protected, so derived classes must go through the LocationNum property.
    ''' </summary>
    <DataField("location_num")> <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> Private m_LocationNum As IdValue
    <DataField("masonryveneer")> <DataMember(Name:="MasonryVeneer", EmitDefaultValue:=False)> Protected m_MasonryVeneer As Boolean
    <DataField("numberofconveyances")> <DataMember(Name:="NumberOfConveyances", EmitDefaultValue:=False)> Protected m_NumberOfConveyances As Integer
    <DataField("constructiontype_id")> <DataMember(Name:="ConstructionTypeId", EmitDefaultValue:=False)> Protected m_ConstructionTypeId As Integer
    <DataField("theftextension")> <DataMember(Name:="TheftExtension", EmitDefaultValue:=False)> Protected m_TheftExtension As Boolean
    <DataField("initialfarmpremisis")> <DataMember(Name:="InitialFarmPremisis", EmitDefaultValue:=False)> Protected m_InitialFarmPremisis As Boolean
    <DataField("protectionclass_id")> <DataMember(Name:="ProtectionClassId", EmitDefaultValue:=False)> Protected m_ProtectionClassId As Integer
    <DataField("occupancycode_id")> <DataMember(Name:="OccupancyCodeId", EmitDefaultValue:=False)> Protected m_OccupancyCodeId As Integer
    <DataField("usagetype_id")> <DataMember(Name:="UsageTypeId", EmitDefaultValue:=False)> Protected m_UsageTypeId As Integer
    ''' <summary>
    ''' BusinessType, BusinessName, Make, Model and SerialNumber have no initializer. On a newly
    ''' constructed object they read as Nothing until set. Only a serialization pass or a
    ''' deserialization turns Nothing into String.Empty through the callbacks.
    ''' </summary>
    <DataField("businesstype")> <DataMember(Name:="BusinessType", EmitDefaultValue:=False)> Protected m_BusinessType As String
    <DataField("numberoflivestock")> <DataMember(Name:="NumberOfLivestock", EmitDefaultValue:=False)> Protected m_NumberOfLivestock As Integer
    <DataField("numberofemployees")> <DataMember(Name:="NumberOfEmployees", EmitDefaultValue:=False)> Protected m_NumberOfEmployees As Integer
    ''' <summary>
    ''' Stored as a plain Integer; any value is accepted, with no check against the effective date.
    ''' </summary>
    <DataField("year_built")> <DataMember(Name:="YearBuilt", EmitDefaultValue:=False)> Protected m_YearBuilt As Integer
    ''' <summary>
    ''' Start and end of an event period. No ordering between the two dates is enforced here. The
    ''' navigation period pair below follows the same rule.
    ''' </summary>
    <DataField("event_eff_date")> <DataMember(Name:="EventEffDate", EmitDefaultValue:=False)> Protected m_EventEffDate As InsDateTime
    <DataField("event_exp_date")> <DataMember(Name:="EventExpDate", EmitDefaultValue:=False)> Protected m_EventExpDate As InsDateTime
    <DataField("business_name")> <DataMember(Name:="BusinessName", EmitDefaultValue:=False)> Protected m_BusinessName As String
    <DataField("businesspursuittype_id")> <DataMember(Name:="BusinessPursuitTypeId", EmitDefaultValue:=False)> Protected m_BusinessPursuitTypeId As Integer
    <DataField("number_of_events")> <DataMember(Name:="NumberOfEvents", EmitDefaultValue:=False)> Protected m_NumberOfEvents As Integer
    <DataField("number_of_domestic_employees")> <DataMember(Name:="NumberOfDomesticEmployees", EmitDefaultValue:=False)> Protected m_NumberOfDomesticEmployees As Integer
    <DataField("number_of_stalls")> <DataMember(Name:="NumberOfStalls", EmitDefaultValue:=False)> Protected m_NumberOfStalls As Integer
    <DataField("number_of_days_vacant")> <DataMember(Name:="NumberOfDaysVacant", EmitDefaultValue:=False)> Protected m_NumberOfDaysVacant As Integer
    <DataField("navigationperiod_eff_date")> <DataMember(Name:="NavigationPeriodEffDate", EmitDefaultValue:=False)> Protected m_NavigationPeriodEffDate As InsDateTime
    <DataField("navigationperiod_exp_date")> <DataMember(Name:="NavigationPeriodExpDate", EmitDefaultValue:=False)> Protected m_NavigationPeriodExpDate As InsDateTime
    <DataField("other_location")> <DataMember(Name:="OtherLocation", EmitDefaultValue:=False)> Protected m_OtherLocation As Boolean
    <DataField("related_private_structures")> <DataMember(Name:="RelatedPrivateStructures", EmitDefaultValue:=False)> Protected m_RelatedPrivateStructures As Boolean
    ''' <summary>
    ''' Whole numbers only; a fractional acreage cannot be held in this Integer.
    ''' </summary>
    <DataField("number_of_acres")> <DataMember(Name:="NumberOfAcres", EmitDefaultValue:=False)> Protected m_NumberOfAcres As Integer
    <DataField("number_of_premises")> <DataMember(Name:="NumberOfPremises", EmitDefaultValue:=False)> Protected m_NumberOfPremises As Integer
    <DataField("earthquake_deductible_id")> <DataMember(Name:="EarthquakeDeductibleId", EmitDefaultValue:=False)> Protected m_EarthquakeDeductibleId As Integer
    <DataField("numberofplates")> <DataMember(Name:="NumberOfPlates", EmitDefaultValue:=False)> Protected m_NumberOfPlates As Integer
    ''' <summary>
    ''' Length and width are separate integers with no unit recorded; no area or other value is
    ''' derived from them in this class.
    ''' </summary>
    <DataField("item_length")> <DataMember(Name:="ItemLength", EmitDefaultValue:=False)> Protected m_ItemLength As Integer
    <DataField("item_width")> <DataMember(Name:="ItemWidth", EmitDefaultValue:=False)> Protected m_ItemWidth As Integer
    <DataField("mine_subsidence")> <DataMember(Name:="MineSubsidence", EmitDefaultValue:=False)> Protected m_MineSubsidence As Boolean
    <DataField("coverage_not_chargeable")> <DataMember(Name:="CoverageNotChargeable", EmitDefaultValue:=False)> Protected m_CoverageNotChargeable As Boolean
    <DataField("vegetated_roof_applies")> <DataMember(Name:="VegetatedRoof", EmitDefaultValue:=False)> Protected m_VegetatedRoof As Boolean
    <DataField("increasedcostoflosstype_id")> <DataMember(Name:="IncreasedCostOfLossId", EmitDefaultValue:=False)> Protected m_IncreasedCostOfLossId As Integer
    <DataField("related_expense_limit")> <DataMember(Name:="RelatedExpenseLimit", EmitDefaultValue:=False)> Protected m_RelatedExpenseLimit As Decimal
    ''' <summary>
    ''' Image numbers at which this row was added and deleted, exposed through
    ''' IPDetObjWithAddedDeletedImageNum. A zero is the type default and is omitted from serialized
    ''' output.
    ''' </summary>
    <DataField("added_policyimage_num")> <DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)> Protected m_AddedImageNum As Integer
    <DataField("deleted_policyimage_num")> <DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)> Protected m_DeletedImageNum As Integer
    ''' <summary>
    ''' Guid.Empty is the default value, so an unassigned identifier is left out of serialized
    ''' output and reads back as Guid.Empty.
    ''' </summary>
    <DataField("Package_Sync_Identifier")> <DataMember(Name:="PackageSyncIdentifier", EmitDefaultValue:=False)> Protected m_PackageSyncIdentifier As Guid
    ''' <summary>
    ''' These id fields are stored separately from the plain count in m_NumberOfFamilies; setting
    ''' one never changes the other.
    ''' </summary>
    <DataField("numberoffamilies_id")> <DataMember(Name:="NumberOfFamiliesId", EmitDefaultValue:=False)> Protected m_NumberOfFamiliesId As Integer
    <DataField("units_id")> <DataMember(Name:="NumberOfUnitsId", EmitDefaultValue:=False)> Protected m_NumberOfUnitsId As Integer
    <DataField("locationtype_id")> <DataMember(Name:="LocationTypeId", EmitDefaultValue:=False)> Protected m_LocationTypeId As Integer
    <DataField("numberinhouseholdtype_id")> <DataMember(Name:="NumberInHouseholdTypeId", EmitDefaultValue:=False)> Protected m_NumberInHouseholdTypeId As Integer
    <DataField("has_liability")> <DataMember(Name:="HasLiability", EmitDefaultValue:=False)> Protected m_HasLiability As Boolean
    <DataField("has_collision")> <DataMember(Name:="HasCollision", EmitDefaultValue:=False)> Protected m_HasCollision As Boolean
    <DataField("make")> <DataMember(Name:="Make", EmitDefaultValue:=False)> Protected m_Make As String
    <DataField("model")> <DataMember(Name:="Model", EmitDefaultValue:=False)> Protected m_Model As String
    <DataField("serial_number")> <DataMember(Name:="SerialNumber", EmitDefaultValue:=False)> Protected m_SerialNumber As String
    <DataField("is_owner_other_insured")> <DataMember(Name:="OwnerOtherThanInsured", EmitDefaultValue:=False)> Protected m_OwnerOtherThanInsured As Boolean
    ''' <summary>
    ''' Held as Short, so only values from -32768 to 32767 fit. A caller converting a larger Integer
    ''' gets an OverflowException before the setter runs.
    ''' </summary>
    <DataField("replacement_cost_factor")> <DataMember(Name:="ReplacementCostFactor", EmitDefaultValue:=False)> Protected m_ReplacementCostFactor As Short
    <DataField("number_of_beds")> <DataMember(Name:="NumberOfBeds", EmitDefaultValue:=False)> Protected m_NumberOfBeds As Integer
    <DataField("structure_value")> <DataMember(Name:="StructureValue", EmitDefaultValue:=False)> Protected m_StructureValue As Decimal
    ''' <summary>
    ''' Three independent surfacing flags. Each is written to serialized output only when True.
    ''' </summary>
    <DataField("has_exterior_door_window_surfacing")> <DataMember(Name:="ExteriorDoorWindowSurfacing", EmitDefaultValue:=False)> Protected m_ExteriorDoorWindowSurfacing As Boolean
    <DataField("has_exterior_wall_surfacing")> <DataMember(Name:="ExteriorWallSurfacing", EmitDefaultValue:=False)> Protected m_ExteriorWallSurfacing As Boolean
    <DataField("has_roof_surfacing")> <DataMember(Name:="RoofSurfacing", EmitDefaultValue:=False)> Protected m_RoofSurfacing As Boolean
#End Region

#Region " Methods "
    ''' <summary>
    ''' Tells IPDetObjWithSubCoverages callers which member carries this object's unit number. The
    ''' string is the DataMember name of m_SectionCoverageNum and the name UnitNum's setter passes
    ''' to SetFieldValue, not the property name UnitNum. Keep these three in step.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithSubCoverages.ParentUnitNumPropertyName
        Return "SectionCoverageNum"
    End Function

    ''' <summary>
    ''' Column counterpart of ParentUnitNumPropertyName. It matches the DataField on
    ''' m_SectionCoverageNum and the fourth key column in the DataTable and both LinkTable
    ''' attributes.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithSubCoverages.ParentUnitNumFieldName
        Return "sectioncoverage_num"
    End Function

    ''' <summary>
    ''' Copies the parent location number from the first ParentData entry into LocationNum and
    ''' ignores any further entries. An empty array raises IndexOutOfRangeException, a null array
    ''' raises NullReferenceException, and CType fails when ParentNum cannot convert to IdValue. The
    ''' write goes through the LocationNum setter, so it follows the usual SetFieldValue path.
    ''' </summary>
    Public Sub SetParentNums(ByVal parentDatas As ParentData()) Implements IPDetObjWithSubCoverages.SetParentNums
        LocationNum = CType(parentDatas(0).ParentNum, IdValue)
    End Sub

    ''' <summary>
    ''' Reads Coverages through its getter, so the shared helper always receives a collection, an
    ''' empty one when no coverages exist. It returns whatever InsObjectBase.GenerateCoverageCodeIds
    ''' builds from that collection.
    ''' </summary>
    Public Function GetCoverageCodeIds() As Integer()
        Return InsObjectBase.GenerateCoverageCodeIds(Coverages)
    End Function
#End Region

#Region " Properties "

    Property Applied() As Boolean Implements ICoverageDefaultPlanRiskWithCoverages.Applied
        Get
            Return m_CoverageDefaultPlanApplied
        End Get
        Set(ByVal value As Boolean)
            ' Every scalar setter in this class passes True as the last SetFieldValue argument,
            ' while the Coverages and AdditionalInterests setters pass False. Keep that split when
            ' adding properties.
            SetFieldValue(m_CoverageDefaultPlanApplied, value, "CoverageDefaultPlanApplied", True)
        End Set
    End Property

    ''' <summary>
    ''' The getter repairs a Nothing field by creating a new IdValue, so callers always get an
    ''' instance. The field can be Nothing, for example, after deserialization when the member was
    ''' omitted. The setter reports the change under SectionCoverageNum, the name
    ''' ParentUnitNumPropertyName also returns.
    ''' </summary>
    Public Overloads Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            If m_SectionCoverageNum Is Nothing Then m_SectionCoverageNum = New IdValue
            Return m_SectionCoverageNum
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(m_SectionCoverageNum, value, "SectionCoverageNum", True)
        End Set
    End Property

    ''' <summary>
    ''' Implements IPDetObjWithPackageUnitNum.DisplayNum. The value is stored in
    ''' sectioncoverage_display_num, separate from the key held by UnitNum, so changing one never
    ''' changes the other.
    ''' </summary>
    Property DisplayNum() As Integer Implements IPDetObjWithPackageUnitNum.DisplayNum
        Get
            Return m_DisplayNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_DisplayNum, value, "DisplayNum", True)
        End Set
    End Property

    Public Property PackagePartNum As Integer Implements IPDetObjWithPackageUnitNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
        End Set
    End Property

    ''' <summary>
    ''' Same on-demand creation as UnitNum. Without it, a freshly constructed object would return
    ''' Nothing here, because this field has no initializer.
    ''' </summary>
    Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
        Get
            If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue
            Return m_PackageUnitNum
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
        End Set
    End Property

    Public Property CoverageExposureId() As Integer
        Get
            Return m_CoverageExposureId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_CoverageExposureId, value, "CoverageExposureId", True)
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored InsDateTime as is. After reading, OnDeserializedMethod has already put a
    ''' date in the nothing state into its empty state.
    ''' </summary>
    Public Property EffectiveDate() As InsDateTime
        Get
            Return m_EffectiveDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
        End Set
    End Property

    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Description, value, "Description", True)
        End Set
    End Property

    Public Property DescribedLocation() As Boolean
        Get
            Return m_DescribedLocation
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_DescribedLocation, value, "DescribedLocation", True)
        End Set
    End Property

    Public Property AICount() As Integer
        Get
            Return m_AICount
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_AICount, value, "AICount", True)
        End Set
    End Property

    Public Property EarthquakeZoneId() As Integer
        Get
            Return m_EarthquakeZoneId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_EarthquakeZoneId, value, "EarthquakeZoneId", True)
        End Set
    End Property

    Public Property EstimatedReceipts() As Decimal
        Get
            Return m_EstimatedReceipts
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_EstimatedReceipts, value, "EstimatedReceipts", True)
        End Set
    End Property

    Public Property NumberOfPersonsReceivingCare() As Integer
        Get
            Return m_NumberOfPersonsReceivingCare
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfPersonsReceivingCare, value, "NumberOfPersonsReceivingCare", True)
        End Set
    End Property

    Public Property NumberOfPeople() As Integer
        Get
            Return m_NumberOfPeople
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfPeople, value, "NumberOfPeople", True)
        End Set
    End Property

    Public Property NumberOfHorses() As Integer
        Get
            Return m_NumberOfHorses
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfHorses, value, "NumberOfHorses", True)
        End Set
    End Property

    Public Property NumberOfWells() As Integer
        Get
            Return m_NumberOfWells
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfWells, value, "NumberOfWells", True)
        End Set
    End Property

    Public Property PremiumAdvance() As Decimal
        Get
            Return m_PremiumAdvance
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_PremiumAdvance, value, "PremiumAdvance", True)
        End Set
    End Property

    Public Property NumberOfFamilies() As Integer
        Get
            Return m_NumberOfFamilies
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfFamilies, value, "NumberOfFamilies", True)
        End Set
    End Property

    Public Property EmployeesFulltime() As Integer
        Get
            Return m_EmployeesFulltime
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_EmployeesFulltime, value, "EmployeesFulltime", True)
        End Set
    End Property

    Public Property EmployeesParttime41To179Days() As Integer
        Get
            Return m_EmployeesParttime41To179Days
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_EmployeesParttime41To179Days, value, "EmployeesParttime41To179Days", True)
        End Set
    End Property

    Public Property EmployeesParttime1To40Days() As Integer
        Get
            Return m_EmployeesParttime1To40Days
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_EmployeesParttime1To40Days, value, "EmployeesParttime1To40Days", True)
        End Set
    End Property

    Public Property OffGroundPickingIncluded() As Boolean
        Get
            Return m_OffGroundPickingIncluded
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_OffGroundPickingIncluded, value, "OffGroundPickingIncluded", True)
        End Set
    End Property

    Public Property HerbicidesIncluded() As Boolean
        Get
            Return m_HerbicidesIncluded
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_HerbicidesIncluded, value, "HerbicidesIncluded", True)
        End Set
    End Property

    Public Property Calculation() As String
        Get
            Return m_Calculation
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Calculation, value, "Calculation", True)
        End Set
    End Property

    Public Property InterestInProperty() As Decimal
        Get
            Return m_InterestInProperty
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_InterestInProperty, value, "InterestInProperty", True)
        End Set
    End Property

    Public Property LiabilityTypeId() As Integer
        Get
            Return m_LiabilityTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_LiabilityTypeId, value, "LiabilityTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' Also written by SetParentNums. The getter creates an IdValue when the private field is
    ''' Nothing, so the location key never reads as Nothing.
    ''' </summary>
    Public Property LocationNum() As IdValue
        Get
            If m_LocationNum Is Nothing Then m_LocationNum = New IdValue
            Return m_LocationNum
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(m_LocationNum, value, "LocationNum", True)
        End Set
    End Property

    Public Property MasonryVeneer() As Boolean
        Get
            Return m_MasonryVeneer
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_MasonryVeneer, value, "MasonryVeneer", True)
        End Set
    End Property

    Public Property NumberOfConveyances() As Integer
        Get
            Return m_NumberOfConveyances
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfConveyances, value, "NumberOfConveyances", True)
        End Set
    End Property

    Public Property ConstructionTypeId() As Integer
        Get
            Return m_ConstructionTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ConstructionTypeId, value, "ConstructionTypeId", True)
        End Set
    End Property

    Public Property TheftExtension() As Boolean
        Get
            Return m_TheftExtension
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_TheftExtension, value, "TheftExtension", True)
        End Set
    End Property

    Public Property InitialFarmPremisis() As Boolean
        Get
            Return m_InitialFarmPremisis
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_InitialFarmPremisis, value, "InitialFarmPremisis", True)
        End Set
    End Property

    Public Property ProtectionClassId() As Integer
        Get
            Return m_ProtectionClassId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ProtectionClassId, value, "ProtectionClassId", True)
        End Set
    End Property

    Public Property OccupancyCodeId() As Integer
        Get
            Return m_OccupancyCodeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_OccupancyCodeId, value, "OccupancyCodeId", True)
        End Set
    End Property

    Public Property UsageTypeId() As Integer
        Get
            Return m_UsageTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_UsageTypeId, value, "UsageTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' Can return Nothing on a new object that was never set; see the note on the field.
    ''' </summary>
    Public Property BusinessType() As String
        Get
            Return m_BusinessType
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_BusinessType, value, "BusinessType", True)
        End Set
    End Property

    Public Property NumberOfLivestock() As Integer
        Get
            Return m_NumberOfLivestock
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfLivestock, value, "NumberOfLivestock", True)
        End Set
    End Property

    Public Property NumberOfEmployees() As Integer
        Get
            Return m_NumberOfEmployees
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfEmployees, value, "NumberOfEmployees", True)
        End Set
    End Property

    Public Property YearBuilt() As Integer
        Get
            Return m_YearBuilt
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_YearBuilt, value, "YearBuilt", True)
        End Set
    End Property

    ''' <summary>
    ''' Event start date. It is normalized by the same serialization callbacks as EffectiveDate.
    ''' </summary>
    Public Property EventEffDate() As InsDateTime
        Get
            Return m_EventEffDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_EventEffDate, value, "EventEffDate", True)
        End Set
    End Property

    Public Property EventExpDate() As InsDateTime
        Get
            Return m_EventExpDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_EventExpDate, value, "EventExpDate", True)
        End Set
    End Property

    Public Property BusinessName() As String
        Get
            Return m_BusinessName
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_BusinessName, value, "BusinessName", True)
        End Set
    End Property

    Public Property BusinessPursuitTypeId() As Integer
        Get
            Return m_BusinessPursuitTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_BusinessPursuitTypeId, value, "BusinessPursuitTypeId", True)
        End Set
    End Property

    Public Property NumberOfEvents() As Integer
        Get
            Return m_NumberOfEvents
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfEvents, value, "NumberOfEvents", True)
        End Set
    End Property

    Public Property NumberOfDomesticEmployees() As Integer
        Get
            Return m_NumberOfDomesticEmployees
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfDomesticEmployees, value, "NumberOfDomesticEmployees", True)
        End Set
    End Property

    Public Property NumberOfStalls() As Integer
        Get
            Return m_NumberOfStalls
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfStalls, value, "NumberOfStalls", True)
        End Set
    End Property

    Public Property NumberOfDaysVacant() As Integer
        Get
            Return m_NumberOfDaysVacant
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfDaysVacant, value, "NumberOfDaysVacant", True)
        End Set
    End Property

    ''' <summary>
    ''' Navigation period start date. Like the event dates, no relation to its end date is checked
    ''' here.
    ''' </summary>
    Public Property NavigationPeriodEffDate() As InsDateTime
        Get
            Return m_NavigationPeriodEffDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_NavigationPeriodEffDate, value, "NavigationPeriodEffDate", True)
        End Set
    End Property

    Public Property NavigationPeriodExpDate() As InsDateTime
        Get
            Return m_NavigationPeriodExpDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_NavigationPeriodExpDate, value, "NavigationPeriodExpDate", True)
        End Set
    End Property

    Public Property OtherLocation() As Boolean
        Get
            Return m_OtherLocation
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_OtherLocation, value, "OtherLocation", True)
        End Set
    End Property

    Public Property RelatedPrivateStructures() As Boolean
        Get
            Return m_RelatedPrivateStructures
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_RelatedPrivateStructures, value, "RelatedPrivateStructures", True)
        End Set
    End Property

    ''' <summary>
    ''' Integer count with no validation; negative values are accepted as given.
    ''' </summary>
    Public Property NumberOfAcres() As Integer
        Get
            Return m_NumberOfAcres
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfAcres, value, "NumberOfAcres", True)
        End Set
    End Property

    Public Property NumberOfPremises() As Integer
        Get
            Return m_NumberOfPremises
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfPremises, value, "NumberOfPremises", True)
        End Set
    End Property

    Public Property EarthquakeDeductibleId() As Integer
        Get
            Return m_EarthquakeDeductibleId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_EarthquakeDeductibleId, value, "EarthquakeDeductibleId", True)
        End Set
    End Property

    Public Property NumberOfPlates() As Integer
        Get
            Return m_NumberOfPlates
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfPlates, value, "NumberOfPlates", True)
        End Set
    End Property

    Public Property ItemLength() As Integer
        Get
            Return m_ItemLength
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ItemLength, value, "ItemLength", True)
        End Set
    End Property

    Public Property ItemWidth() As Integer
        Get
            Return m_ItemWidth
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ItemWidth, value, "ItemWidth", True)
        End Set
    End Property

    Public Property MineSubsidence() As Boolean
        Get
            Return m_MineSubsidence
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_MineSubsidence, value, "MineSubsidence", True)
        End Set
    End Property

    Public Property CoverageNotChargeable() As Boolean
        Get
            Return m_CoverageNotChargeable
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_CoverageNotChargeable, value, "CoverageNotChargeable", True)
        End Set
    End Property

    Public Property VegetatedRoof() As Boolean
        Get
            Return m_VegetatedRoof
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_VegetatedRoof, value, "VegetatedRoof", True)
        End Set
    End Property

    Public Property IncreasedCostOfLossId() As Integer
        Get
            Return m_IncreasedCostOfLossId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_IncreasedCostOfLossId, value, "IncreasedCostOfLossId", True)
        End Set
    End Property

    Public Property RelatedExpenseLimit() As Decimal
        Get
            Return m_RelatedExpenseLimit
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_RelatedExpenseLimit, value, "RelatedExpenseLimit", True)
        End Set
    End Property

    ''' <summary>
    ''' AddedImageNum and DeletedImageNum form the IPDetObjWithAddedDeletedImageNum contract. This
    ''' class stores them without comparing one to the other.
    ''' </summary>
    Public Property AddedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.AddedImageNum
        Get
            Return m_AddedImageNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_AddedImageNum, value, "AddedImageNum", True)
        End Set
    End Property

    Public Property DeletedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.DeletedImageNum
        Get
            Return m_DeletedImageNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_DeletedImageNum, value, "DeletedImageNum", True)
        End Set
    End Property

    ''' <summary>
    ''' Guid values pass straight through. An unset identifier stays Guid.Empty and is omitted from
    ''' serialized output.
    ''' </summary>
    Public Property PackageSyncIdentifier() As Guid
        Get
            Return m_PackageSyncIdentifier
        End Get
        Set(ByVal value As Guid)
            SetFieldValue(m_PackageSyncIdentifier, value, "PackageSyncIdentifier", True)
        End Set
    End Property

    Public Property NumberOfFamiliesId() As Integer
        Get
            Return m_NumberOfFamiliesId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfFamiliesId, value, "NumberOfFamiliesId", True)
        End Set
    End Property

    Public Property NumberOfUnitsId() As Integer
        Get
            Return m_NumberOfUnitsId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfUnitsId, value, "NumberOfUnitsId", True)
        End Set
    End Property

    Public Property LocationTypeId() As Integer
        Get
            Return m_LocationTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_LocationTypeId, value, "LocationTypeId", True)
        End Set
    End Property

    Public Property NumberInHouseholdTypeId() As Integer
        Get
            Return m_NumberInHouseholdTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberInHouseholdTypeId, value, "NumberInHouseholdTypeId", True)
        End Set
    End Property

    Public Property HasLiability() As Boolean
        Get
            Return m_HasLiability
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_HasLiability, value, "HasLiability", True)
        End Set
    End Property

    Public Property HasCollision() As Boolean
        Get
            Return m_HasCollision
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_HasCollision, value, "HasCollision", True)
        End Set
    End Property

    Public Property Make() As String
        Get
            Return m_Make
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Make, value, "Make", True)
        End Set
    End Property

    Public Property Model() As String
        Get
            Return m_Model
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Model, value, "Model", True)
        End Set
    End Property

    Public Property SerialNumber() As String
        Get
            Return m_SerialNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_SerialNumber, value, "SerialNumber", True)
        End Set
    End Property

    Public Property OwnerOtherThanInsured() As Boolean
        Get
            Return m_OwnerOtherThanInsured
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_OwnerOtherThanInsured, value, "OwnerOtherThanInsured", True)
        End Set
    End Property

    ''' <summary>
    ''' The parameter type is Short, so the value has already been narrowed by the time it reaches
    ''' SetFieldValue.
    ''' </summary>
    Public Property ReplacementCostFactor() As Short
        Get
            Return m_ReplacementCostFactor
        End Get
        Set(ByVal value As Short)
            SetFieldValue(m_ReplacementCostFactor, value, "ReplacementCostFactor", True)
        End Set
    End Property

    Public Property NumberOfBeds() As Integer
        Get
            Return m_NumberOfBeds
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfBeds, value, "NumberOfBeds", True)
        End Set
    End Property

    Public Property StructureValue() As Decimal
        Get
            Return m_StructureValue
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_StructureValue, value, "StructureValue", True)
        End Set
    End Property

    Public Property ExteriorDoorWindowSurfacing() As Boolean
        Get
            Return m_ExteriorDoorWindowSurfacing
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ExteriorDoorWindowSurfacing, value, "ExteriorDoorWindowSurfacing", True)
        End Set
    End Property

    Public Property ExteriorWallSurfacing() As Boolean
        Get
            Return m_ExteriorWallSurfacing
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ExteriorWallSurfacing, value, "ExteriorWallSurfacing", True)
        End Set
    End Property

    Public Property RoofSurfacing() As Boolean
        Get
            Return m_RoofSurfacing
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_RoofSurfacing, value, "RoofSurfacing", True)
        End Set
    End Property

#End Region

#Region " Objects "
    ''' <summary>
    ''' Link rows use the four section key columns plus coverage_num as their key. The second list
    ''' names the extra columns kept on each link row, including packagepart_num. One property
    ''' implements Coverages for both IPDetObjWithSubCoverages and
    ''' ICoverageDefaultPlanRiskWithCoverages, so both interfaces see the same collection instance.
    ''' </summary>
    <LinkTable("SectionCoverageCoverageLink", {"policy_id", "policyimage_num", "location_num", "sectioncoverage_num", "coverage_num"}, {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
   Public Overloads Property Coverages() As InsCollection(Of Coverage) Implements Interfaces.IPDetObjWithSubCoverages.Coverages, Interfaces.ICoverageDefaultPlanRiskWithCoverages.Coverages
      Get
         ' Created on demand, so GetCoverageCodeIds, the Children registry and both interfaces
         ' never see Nothing. This includes after deserialization, when the member was omitted.
         If m_Coverages Is Nothing Then m_Coverages = New InsCollection(Of Coverage)
         Return m_Coverages
      End Get
      Set(ByVal value As InsCollection(Of Coverage))
         SetFieldValue(m_Coverages, value, "Coverages", False)
      End Set
   End Property


   ''' <summary>
   ''' Keyed like Coverages but with additionalinterest_num as the fifth column. The
   ''' AdditionalInterestCollection attribute on the class names the same link table.
   ''' </summary>
   <LinkTable("SectionCoverageAdditionalInterestLink", {"policy_id", "policyimage_num", "location_num", "sectioncoverage_num", "additionalinterest_num"}, {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
   Public Overloads Property AdditionalInterests() As InsCollection(Of AdditionalInterest)
      Get
         If m_AdditionalInterests Is Nothing Then m_AdditionalInterests = New InsCollection(Of AdditionalInterest)
         Return m_AdditionalInterests
      End Get
      Set(ByVal value As InsCollection(Of AdditionalInterest))
         SetFieldValue(m_AdditionalInterests, value, "AdditionalInterests", False)
      End Set
   End Property

   ''' <summary>
   ''' The getter reads the inherited field m_Address directly, while the setter goes through the
   ''' base property. Whatever the base setter does therefore runs on writes, but any base getter
   ''' logic is bypassed on reads.
   ''' </summary>
   Public Overrides Property Address() As Address
      Get
         Return m_Address
      End Get
      Set(ByVal value As Address)
         MyBase.Address = value
      End Set
   End Property


   ''' <summary>
   ''' Same split as Address: reads come straight from m_Name, and writes go through MyBase.Name.
   ''' </summary>
   Public Overrides Property Name() As Name
      Get
         Return m_Name
      End Get
      Set(ByVal value As Name)
         MyBase.Name = value
      End Set
   End Property
#End Region

#Region " Children "

   ''' <summary>
   ''' Cache for the child registry. NonSerialized keeps it out of binary serialization, and the
   ''' missing DataMember keeps it out of data-contract output. After deserialization it is Nothing,
   ''' and Children rebuilds it on demand.
   ''' </summary>
   <NonSerialized()> Dim m_Children As Children(Of SectionCoverage)
   ''' <summary>
   ''' The collection fields carry DataMember names that match the property names and the keys
   ''' registered in Children. They have no DataField; their storage is described by the LinkTable
   ''' attributes on the properties.
   ''' </summary>
   <DataMember(Name:="AdditionalInterests", EmitDefaultValue:=False)>
   Protected m_AdditionalInterests As InsCollection(Of AdditionalInterest)
   <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
   Protected m_Coverages As InsCollection(Of Coverage)
    ''' <summary>
    ''' Builds the registry once, starting from the base class's children, then adds the two
    ''' collections by name with getter and setter lambdas. The lambdas use the public properties,
    ''' so a read through the registry triggers on-demand collection creation and a write goes
    ''' through SetFieldValue. Later calls return the cached registry. A new child collection
    ''' appears in the registry only if it is added in this block.
    ''' </summary>
    Public Overrides ReadOnly Property Children() As Children
        Get
            If m_Children Is Nothing Then
                m_Children = New Children(Of SectionCoverage)(MyBase.Children)
                m_Children.Add("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
                m_Children.Add("AdditionalInterests", Function(x) x.AdditionalInterests, Sub(x, y) x.AdditionalInterests = y)
            End If
            Return m_Children
        End Get
    End Property
#End Region

#Region " ISerializable Implementation "

   ''' <summary>
   ''' Runs just before the object is written, and changes the live object. Blank or whitespace-only
   ''' strings become Nothing, and empty dates switch to their nothing state, so EmitDefaultValue
   ''' False leaves them out of the output. For example, a Make of two spaces is not written at all.
   ''' OnSerializedMethod reverses this after writing.
   ''' </summary>
   <OnSerializing()>
   Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
      If String.IsNullOrWhiteSpace(m_Calculation) Then m_Calculation = Nothing
      If String.IsNullOrWhiteSpace(m_BusinessType) Then m_BusinessType = Nothing
      If String.IsNullOrWhiteSpace(m_BusinessName) Then m_BusinessName = Nothing
      ' Dates are switched in place through their own methods rather than reassigned, so the same
      ' InsDateTime instances stay in the fields.
      If Me.m_EffectiveDate.IsEmpty Then Me.m_EffectiveDate.SetToNothing()
      If Me.m_EventEffDate.IsEmpty Then Me.m_EventEffDate.SetToNothing()
      If Me.m_EventExpDate.IsEmpty Then Me.m_EventExpDate.SetToNothing()
      If Me.m_NavigationPeriodEffDate.IsEmpty Then Me.m_NavigationPeriodEffDate.SetToNothing()
      If Me.m_NavigationPeriodExpDate.IsEmpty Then Me.m_NavigationPeriodExpDate.SetToNothing()
      If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing
      If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
      If String.IsNullOrWhiteSpace(m_SerialNumber) Then m_SerialNumber = Nothing
   End Sub

   ''' <summary>
   ''' Runs after writing completes and restores the in-memory form: Nothing strings become
   ''' String.Empty and dates in the nothing state become empty. The net effect of a write on the
   ''' object is that a whitespace-only string ends up as String.Empty, not its original spaces.
   ''' </summary>
   <OnSerialized()>
   Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      If m_Description Is Nothing Then m_Description = String.Empty
      If m_Calculation Is Nothing Then m_Calculation = String.Empty
      If m_BusinessType Is Nothing Then m_BusinessType = String.Empty
      If m_BusinessName Is Nothing Then m_BusinessName = String.Empty
      If Me.m_EffectiveDate.IsNothing Then Me.m_EffectiveDate.SetToEmpty()
      If Me.m_EventEffDate.IsNothing Then Me.m_EventEffDate.SetToEmpty()
      If Me.m_EventExpDate.IsNothing Then Me.m_EventExpDate.SetToEmpty()
      If Me.m_NavigationPeriodEffDate.IsNothing Then Me.m_NavigationPeriodEffDate.SetToEmpty()
      If Me.m_NavigationPeriodExpDate.IsNothing Then Me.m_NavigationPeriodExpDate.SetToEmpty()
      If m_Make Is Nothing Then m_Make = String.Empty
      If m_Model Is Nothing Then m_Model = String.Empty
      If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
   End Sub


   ''' <summary>
   ''' Runs after reading. Strings omitted from the input arrive as Nothing because initializers do
   ''' not run during deserialization. This callback turns them into String.Empty and puts dates in
   ''' the nothing state into the empty state. That matches the form OnSerializedMethod leaves
   ''' behind, so callers see one representation whether the object was just written or just read.
   ''' </summary>
   <OnDeserialized()>
   Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      If m_Description Is Nothing Then m_Description = String.Empty
      If m_Calculation Is Nothing Then m_Calculation = String.Empty
      If m_BusinessType Is Nothing Then m_BusinessType = String.Empty
      If m_BusinessName Is Nothing Then m_BusinessName = String.Empty
      If Me.m_EffectiveDate.IsNothing Then Me.m_EffectiveDate.SetToEmpty()
      If Me.m_EventEffDate.IsNothing Then Me.m_EventEffDate.SetToEmpty()
      If Me.m_EventExpDate.IsNothing Then Me.m_EventExpDate.SetToEmpty()
      If Me.m_NavigationPeriodEffDate.IsNothing Then Me.m_NavigationPeriodEffDate.SetToEmpty()
      If Me.m_NavigationPeriodExpDate.IsNothing Then Me.m_NavigationPeriodExpDate.SetToEmpty()
      If m_Make Is Nothing Then m_Make = String.Empty
      If m_Model Is Nothing Then m_Model = String.Empty
      If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
   End Sub
#End Region

End Class

End Namespace
