' Holds the details of one flood enclosure record: yes/no answer ids, code type ids, decimal
' values, counts, integer elevations and sizes, equipment flags and two free-text descriptions.
' Each value lives in a protected field that carries both a DataMember name for the data contract
' and a DataField column name. Each value is read and written through a public property whose
' setter passes the field, the new value and a name string to the inherited SetFieldValue. Three
' serialization callbacks keep the two text fields consistent. Blank text is dropped before the
' object is written, and Nothing is turned back into String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
	''' <summary>
	''' Serializable and DataContract are both applied, so the data contract serializer writes only
	''' members marked DataMember, each under its given Name rather than its field name. The
	''' DataTable attribute lists policy_id, policyimage_num and location_num after the table name.
	''' location_num is also the DataField of m_LocationNum below. The StatusCode property provides
	''' the IStatusCode member.
	''' </summary>
	<Serializable()> _
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	<Diamond.Common.Attributes.DataLoader("Connection_Company", "FloodEnclosure")> _
	<Diamond.Common.Attributes.DataTable("Connection_Company", "FloodEnclosure", "", "policy_id", "policyimage_num", "location_num")> _
	Public Class [FloodEnclosure]
		Inherits InsPolicyObject
		Implements Diamond.Common.Objects.Interfaces.IStatusCode

#Region " Properties "

		'Location - Required
		<Diamond.Common.Attributes.DataField("location_num")> _
		<DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
		Protected m_LocationNum As IdValue		'key
		''' <summary>
		''' Yes/no answers in this class are Integer ids, not Booleans, so zero means no id is
		''' stored. With EmitDefaultValue False, a zero is left out of the serialized contract and
		''' reads back as zero.
		''' </summary>
		<DataMember(Name:="MachineryYesNoId", EmitDefaultValue:=False)> _
		<DataField("machinery_yesno_id")> _
		Protected m_MachineryYesNoId As Integer

		''' <summary>
		''' Code type id that accompanies EquipmentValue. Like the other ids, it is not emitted when
		''' zero.
		''' </summary>
		<DataMember(Name:="EquipmentValueCodeTypeId", EmitDefaultValue:=False)> _
		<DataField("equipment_valuecodetype_id")> _
		Protected m_EquipmentValueCodeTypeId As Integer

		''' <summary>
		''' A Decimal of exactly zero is not written to the contract, so a receiver cannot tell an
		''' explicit 0 from a value that was never set.
		''' </summary>
		<DataMember(Name:="EquipmentValue", EmitDefaultValue:=False)> _
		<DataField("equipment_value")> _
		Protected m_EquipmentValue As Decimal

		''' <summary>
		''' Appliance counterpart of MachineryYesNoId. It is followed by its own code type id and
		''' value, mirroring the equipment trio above.
		''' </summary>
		<DataMember(Name:="AppliancesYesNoId", EmitDefaultValue:=False)> _
		<DataField("appliances_yesno_id")> _
		Protected m_AppliancesYesNoId As Integer

		<DataMember(Name:="ApplianceValueCodeTypeId", EmitDefaultValue:=False)> _
		<DataField("appliance_valuecodetype_id")> _
		Protected m_ApplianceValueCodeTypeId As Integer

		''' <summary>
		''' Same rule as EquipmentValue: 0D is omitted on serialization.
		''' </summary>
		<DataMember(Name:="ApplianceValue", EmitDefaultValue:=False)> _
		<DataField("appliance_value")> _
		Protected m_ApplianceValue As Decimal

		'Appliances above base flood elevation
		<DataMember(Name:="AppliancesAboveBFEYesNoId", EmitDefaultValue:=False)> _
		<DataField("appliances_above_bfe_yesno_id")> _
		Protected m_AppliancesAboveBFEYesNoId As Integer
		'Does this location have a boiler
		<DataMember(Name:="HasBoiler", EmitDefaultValue:=False)> _
		<DataField("has_boiler")> _
		Protected m_HasBoiler As Boolean
		'Does this location have a compressor
		<DataMember(Name:="HasCompressor", EmitDefaultValue:=False)> _
		<DataField("has_compressor")> _
		Protected m_HasCompressor As Boolean
		'The size of the enclosure
		<DataMember(Name:="EnclosureSize", EmitDefaultValue:=True)> _
		<DataField("enclosure_size")> _
		Protected m_EnclosureSize As Integer
		'Does this location have a generator
		<DataMember(Name:="HasGenerator", EmitDefaultValue:=False)> _
		<DataField("has_generator")> _
		Protected m_HasGenerator As Boolean
		'Does this location have a oil tank
		<DataMember(Name:="HasOilTank", EmitDefaultValue:=False)> _
		<DataField("has_oil_tank")> _
		Protected m_HasOilTank As Boolean
		'Does this location have a water tank
		<DataMember(Name:="HasWaterTank", EmitDefaultValue:=False)> _
		<DataField("has_water_tank")> _
		Protected m_HasWaterTank As Boolean
		'Does this location have a well water tank
		<DataMember(Name:="HasWellWaterTank", EmitDefaultValue:=False)> _
		<DataField("has_well_water_tank")> _
		Protected m_HasWellWaterTank As Boolean
		'Does this location have a water filter
		<DataMember(Name:="HasWaterFilter", EmitDefaultValue:=False)> _
		<DataField("has_water_filter")> _
		Protected m_HasWaterFilter As Boolean
		'Number of dryers
		<DataMember(Name:="NumberOfDryers", EmitDefaultValue:=False)> _
		<DataField("number_of_dryers")> _
		Protected m_NumberOfDryers As Integer
		'Number of freezers
		<DataMember(Name:="NumberOfFreezers", EmitDefaultValue:=False)> _
		<DataField("number_of_freezers")> _
		Protected m_NumberOfFreezers As Integer
		'Number of sets
		<DataMember(Name:="NumberOfSets", EmitDefaultValue:=False)> _
		<DataField("number_of_sets")> _
		Protected m_NumberOfSets As Integer
		'Number of Washers
		<DataMember(Name:="NumberOfWashers", EmitDefaultValue:=True)> _
		<DataField("number_of_washers")> _
		Protected m_NumberOfWashers As Integer
		'Does this contain a furnace
		<DataMember(Name:="HasFurnace", EmitDefaultValue:=False)> _
		<DataField("has_furnace")> _
		Protected m_HasFurnace As Boolean
		'Does this location have a heat pump
		<DataMember(Name:="HasHeatPump", EmitDefaultValue:=False)> _
		<DataField("has_heat_pump")> _
		Protected m_HasHeatPump As Boolean
		'Does this location have a cistern
		<DataMember(Name:="HasCistern", EmitDefaultValue:=False)> _
		<DataField("has_cistern")> _
		Protected m_HasCistern As Boolean
		'Does this location have a fuel tank
		<DataMember(Name:="HasFuelTank", EmitDefaultValue:=False)> _
		<DataField("has_fuel_tank")> _
		Protected m_HasFuelTank As Boolean
		'Does this location have a A/C
		<DataMember(Name:="HasAirConditioner", EmitDefaultValue:=False)> _
		<DataField("has_air_conditioner")> _
		Protected m_HasAirConditioner As Boolean
		'Does this location have a hot water heater
		<DataMember(Name:="HasHotWaterHeater", EmitDefaultValue:=False)> _
		<DataField("has_hot_water_heater")> _
		Protected m_HasHotWaterHeater As Boolean
		'Does this location have flood vents
		<DataMember(Name:="HasFloodVents", EmitDefaultValue:=False)> _
		<DataField("has_flood_vents")> _
		Protected m_HasFloodVents As Boolean
		'Are there engineered openings
		<DataMember(Name:="EngineeredOpeningsYesNoId", EmitDefaultValue:=False)> _
		<DataField("engineered_openings_yesno_id")> _
		Protected m_EngineeredOpeningsYesNoId As Integer
		'Is equipment elevated to base flood elevation
		<DataMember(Name:="IsEquipmentElevatedToBFE", EmitDefaultValue:=False)> _
		<DataField("is_equipment_elevated_to_bfe")> _
		Protected m_IsEquipmentElevatedToBFE As Boolean
		'Is the crawlspace vented
		<DataMember(Name:="CrawlSpaceVentedYesNoId", EmitDefaultValue:=False)> _
		<DataField("crawlspace_vented_yesno_id")> _
		Protected m_CrawlSpaceVentedYesNoId As Integer
		'Number of vents
		<DataMember(Name:="NumberOfVents", EmitDefaultValue:=False)> _
		<DataField("number_of_vents")> _
		Protected m_NumberOfVents As Integer
		'Vent area
		<DataMember(Name:="VentArea", EmitDefaultValue:=False)> _
		<DataField("vent_area")> _
		Protected m_VentArea As Integer
		'Use description
		<DataMember(Name:="UseDescription", EmitDefaultValue:=False)> _
		<DataField("use_dscr")> _
		Protected m_UseDescription As String
		'Walls finished
		<DataMember(Name:="WallsFinishedYesNoId", EmitDefaultValue:=False)> _
		<DataField("walls_finished_yesno_id")> _
		Protected m_WallsFinishedYesNoId As Integer
		'Other purposes
		<DataMember(Name:="OtherPurposesYesNoId", EmitDefaultValue:=False)> _
		<DataField("otherpurposes_yesno_id")> _
		Protected m_OtherPurposesYesNoId As Integer
		'Wall material type
		<DataMember(Name:="WallMaterialTypeId", EmitDefaultValue:=False)> _
		<DataField("wallmaterialtype_id")> _
		Protected m_WallMaterialTypeId As Integer
		'Lowest floor elevation
		<DataMember(Name:="LowestFloorElevation", EmitDefaultValue:=False)> _
		<DataField("lowest_floor_elevation")> _
		Protected m_LowestFloorElevation As Integer
		'Walls breakaway
		<DataMember(Name:="WallsBreakAwayYesNoId", EmitDefaultValue:=False)> _
		<DataField("walls_breakaway_yesno_id")> _
		Protected m_WallsBreakAwayYesNoId As Integer
		'Mid-level entry
		<DataMember(Name:="MidLevelEntryYesNoId", EmitDefaultValue:=False)> _
		<DataField("midlevel_entry_yesno_id")> _
		Protected m_MidLevelEntryYesNoId As Integer
		'Mid-level elevation
		<DataMember(Name:="MidLevelElevationYesNoId", EmitDefaultValue:=False)> _
		<DataField("midlevel_elevation_yesno_id")> _
		Protected m_MidLevelElevationYesNoId As Integer

		''' <summary>
		''' This and m_UseDescription are the only String fields. The serialization handlers at the
		''' end switch them between Nothing and String.Empty, so after deserialization code should
		''' expect an empty string rather than Nothing.
		''' </summary>
		<DataMember(Name:="WallMaterialDescription", EmitDefaultValue:=False)> _
		<DataField("wallmaterial_dscr")> _
		Protected m_WallMaterialDescription As String

		''' <summary>
		''' Plain Integer with no unit in the code. Zero is omitted when serialized.
		''' </summary>
		<DataMember(Name:="MidLevelEntrySize", EmitDefaultValue:=False)> _
		<DataField("midlevel_entry_size")> _
		Protected m_MidLevelEntrySize As Integer

		<DataMember(Name:="MidLevelGroundDistance", EmitDefaultValue:=False)> _
		<DataField("midlevel_ground_distance")> _
		Protected m_MidLevelGroundDistance As Integer

		''' <summary>
		''' Boolean paired with MachineryElevation. False is the default, so it is omitted, like
		''' every Boolean here marked EmitDefaultValue False.
		''' </summary>
		<DataMember(Name:="MachineryBelowElevation", EmitDefaultValue:=False)> _
		<DataField("machinery_below_elevation")> _
		Protected m_MachineryBelowElevation As Boolean

		''' <summary>
		''' Stored as Integer, so a fractional elevation cannot be held. A value of 0 is not
		''' emitted.
		''' </summary>
		<DataMember(Name:="MachineryElevation", EmitDefaultValue:=False)> _
		<DataField("machinery_elevation")> _
		Protected m_MachineryElevation As Integer

		''' <summary>
		''' Stored as a Boolean, while AppliancesAboveBFEYesNoId records a related answer as an
		''' Integer id. The two are set independently, and nothing in this class keeps them
		''' consistent.
		''' </summary>
		<DataMember(Name:="AppliancesBelowElevation", EmitDefaultValue:=False)> _
		<DataField("appliances_below_elevation")> _
		Protected m_AppliancesBelowElevation As Boolean

		''' <summary>
		''' Another Integer yes/no id; zero means unanswered and is omitted.
		''' </summary>
		<DataMember(Name:="WasherDryersAboveElevationYesNoId", EmitDefaultValue:=False)> _
		<DataField("washersdryers_above_elevation_yesno_id")> _
		Protected m_WasherDryersAboveElevationYesNoId As Integer

		''' <summary>
		''' Backs the StatusCode property required by IStatusCode. No property is named
		''' DetailStatusCode, but that string is the name the StatusCode setter passes to
		''' SetFieldValue.
		''' </summary>
		<DataMember(Name:="DetailStatusCode", EmitDefaultValue:=False)> _
		<DataField("detailstatuscode_id")> _
		Protected m_DetailStatusCode As Integer

#End Region

#Region " Property Interfaces "

		''' <summary>
		''' Every property in this region follows one pattern. The getter returns the backing field,
		''' and the setter never assigns the field itself but calls the base class SetFieldValue
		''' with the field, the value, a name string and True. For every property except StatusCode,
		''' the name string equals both the property name and its DataMember name. Keep them aligned
		''' when adding members.
		''' </summary>
		Public Property LocationNum() As IdValue
			Get
				Return m_LocationNum
			End Get
			Set(ByVal value As IdValue)
				' The key column value goes through SetFieldValue just like the ordinary fields;
				' no separate path exists for it here.
				MyBase.SetFieldValue(Of IdValue)(m_LocationNum, value, "LocationNum", True)
			End Set
		End Property


		''' <summary>
		''' Integer id rather than Boolean, so callers set a numeric answer; zero leaves it
		''' unanswered.
		''' </summary>
		Public Property MachineryYesNoId() As Integer
			Get
				Return m_MachineryYesNoId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_MachineryYesNoId, value, "MachineryYesNoId", True)
			End Set
		End Property


		Public Property EquipmentValueCodeTypeId() As Integer
			Get
				Return m_EquipmentValueCodeTypeId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_EquipmentValueCodeTypeId, value, "EquipmentValueCodeTypeId", True)
			End Set
		End Property


		Public Property EquipmentValue() As Decimal
			Get
				Return m_EquipmentValue
			End Get
			Set(ByVal value As Decimal)
				MyBase.SetFieldValue(Of Decimal)(m_EquipmentValue, value, "EquipmentValue", True)
			End Set
		End Property


		Public Property AppliancesYesNoId() As Integer
			Get
				Return m_AppliancesYesNoId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_AppliancesYesNoId, value, "AppliancesYesNoId", True)
			End Set
		End Property


		Public Property ApplianceValueCodeTypeId() As Integer
			Get
				Return m_ApplianceValueCodeTypeId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_ApplianceValueCodeTypeId, value, "ApplianceValueCodeTypeId", True)
			End Set
		End Property


		Public Property ApplianceValue() As Decimal
			Get
				Return m_ApplianceValue
			End Get
			Set(ByVal value As Decimal)
				MyBase.SetFieldValue(Of Decimal)(m_ApplianceValue, value, "ApplianceValue", True)
			End Set
		End Property

		''' <summary>
		''' Integer id, unlike the Boolean AppliancesBelowElevation further down; callers must pick
		''' the matching property type.
		''' </summary>
		Public Property AppliancesAboveBFEYesNoId() As Integer
			Get
				Return m_AppliancesAboveBFEYesNoId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_AppliancesAboveBFEYesNoId, value, "AppliancesAboveBFEYesNoId", True)
			End Set
		End Property

		Public Property HasBoiler() As Boolean
			Get
				Return m_HasBoiler
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_HasBoiler, value, "HasBoiler", True)
			End Set
		End Property

		Public Property HasCompressor() As Boolean
			Get
				Return m_HasCompressor
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_HasCompressor, value, "HasCompressor", True)
			End Set
		End Property

		''' <summary>
		''' Its field is one of two, with NumberOfWashers, marked EmitDefaultValue True. So it is
		''' written as 0 when unset, unlike the other counts, which vanish from the output at zero.
		''' </summary>
		Public Property EnclosureSize() As Integer
			Get
				Return m_EnclosureSize
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_EnclosureSize, value, "EnclosureSize", True)
			End Set
		End Property

		Public Property HasGenerator() As Boolean
			Get
				Return m_HasGenerator
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_HasGenerator, value, "HasGenerator", True)
			End Set
		End Property

		Public Property HasOilTank() As Boolean
			Get
				Return m_HasOilTank
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_HasOilTank, value, "HasOilTank", True)
			End Set
		End Property

		Public Property HasWaterTank() As Boolean
			Get
				Return m_HasWaterTank
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_HasWaterTank, value, "HasWaterTank", True)
			End Set
		End Property

		Public Property HasWellWaterTank() As Boolean
			Get
				Return m_HasWellWaterTank
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_HasWellWaterTank, value, "HasWellWaterTank", True)
			End Set
		End Property

		Public Property HasWaterFilter() As Boolean
			Get
				Return m_HasWaterFilter
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_HasWaterFilter, value, "HasWaterFilter", True)
			End Set
		End Property

		Public Property NumberOfDryers() As Integer
			Get
				Return m_NumberOfDryers
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_NumberOfDryers, value, "NumberOfDryers", True)
			End Set
		End Property

		Public Property NumberOfFreezers() As Integer
			Get
				Return m_NumberOfFreezers
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_NumberOfFreezers, value, "NumberOfFreezers", True)
			End Set
		End Property

		Public Property NumberOfSets() As Integer
			Get
				Return m_NumberOfSets
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_NumberOfSets, value, "NumberOfSets", True)
			End Set
		End Property

		''' <summary>
		''' Like EnclosureSize, this count appears in the serialized output even when it is 0.
		''' </summary>
		Public Property NumberOfWashers() As Integer
			Get
				Return m_NumberOfWashers
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_NumberOfWashers, value, "NumberOfWashers", True)
			End Set
		End Property

		Public Property HasFurnace() As Boolean
			Get
				Return m_HasFurnace
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_HasFurnace, value, "HasFurnace", True)
			End Set
		End Property

		Public Property HasHeatPump() As Boolean
			Get
				Return m_HasHeatPump
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_HasHeatPump, value, "HasHeatPump", True)
			End Set
		End Property

		Public Property HasCistern() As Boolean
			Get
				Return m_HasCistern
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_HasCistern, value, "HasCistern", True)
			End Set
		End Property

		Public Property HasFuelTank() As Boolean
			Get
				Return m_HasFuelTank
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_HasFuelTank, value, "HasFuelTank", True)
			End Set
		End Property

		Public Property HasAirConditioner() As Boolean
			Get
				Return m_HasAirConditioner
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_HasAirConditioner, value, "HasAirConditioner", True)
			End Set
		End Property

		Public Property HasHotWaterHeater() As Boolean
			Get
				Return m_HasHotWaterHeater
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_HasHotWaterHeater, value, "HasHotWaterHeater", True)
			End Set
		End Property

		Public Property HasFloodVents() As Boolean
			Get
				Return m_HasFloodVents
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_HasFloodVents, value, "HasFloodVents", True)
			End Set
		End Property

		Public Property EngineeredOpeningsYesNoId() As Integer
			Get
				Return m_EngineeredOpeningsYesNoId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_EngineeredOpeningsYesNoId, value, "EngineeredOpeningsYesNoId", True)
			End Set
		End Property

		''' <summary>
		''' Boolean, so there is no unanswered state distinct from False, unlike the YesNoId
		''' properties.
		''' </summary>
		Public Property IsEquipmentElevatedToBFE() As Boolean
			Get
				Return m_IsEquipmentElevatedToBFE
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_IsEquipmentElevatedToBFE, value, "IsEquipmentElevatedToBFE", True)
			End Set
		End Property

		Public Property CrawlSpaceVentedYesNoId() As Integer
			Get
				Return m_CrawlSpaceVentedYesNoId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_CrawlSpaceVentedYesNoId, value, "CrawlSpaceVentedYesNoId", True)
			End Set
		End Property

		''' <summary>
		''' NumberOfVents and VentArea are independent Integers; the class computes nothing from
		''' them and checks no relation between them.
		''' </summary>
		Public Property NumberOfVents() As Integer
			Get
				Return m_NumberOfVents
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_NumberOfVents, value, "NumberOfVents", True)
			End Set
		End Property

		Public Property VentArea() As Integer
			Get
				Return m_VentArea
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_VentArea, value, "VentArea", True)
			End Set
		End Property

		''' <summary>
		''' Returns whatever was last stored. The setter does not normalize, so Nothing or
		''' whitespace can be held until a serialization pass rewrites it to String.Empty.
		''' </summary>
		Public Property UseDescription() As String
			Get
				Return m_UseDescription
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(Of String)(m_UseDescription, value, "UseDescription", True)
			End Set
		End Property

		Public Property WallsFinishedYesNoId() As Integer
			Get
				Return m_WallsFinishedYesNoId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_WallsFinishedYesNoId, value, "WallsFinishedYesNoId", True)
			End Set
		End Property

		Public Property OtherPurposesYesNoId() As Integer
			Get
				Return m_OtherPurposesYesNoId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_OtherPurposesYesNoId, value, "OtherPurposesYesNoId", True)
			End Set
		End Property

		Public Property WallMaterialTypeId() As Integer
			Get
				Return m_WallMaterialTypeId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_WallMaterialTypeId, value, "WallMaterialTypeId", True)
			End Set
		End Property

		''' <summary>
		''' Integer elevation; negative values are accepted since nothing here validates the range.
		''' </summary>
		Public Property LowestFloorElevation() As Integer
			Get
				Return m_LowestFloorElevation
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_LowestFloorElevation, value, "LowestFloorElevation", True)
			End Set
		End Property

		Public Property WallsBreakAwayYesNoId() As Integer
			Get
				Return m_WallsBreakAwayYesNoId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_WallsBreakAwayYesNoId, value, "WallsBreakAwayYesNoId", True)
			End Set
		End Property

		''' <summary>
		''' One of several mid-level fields (entry id, elevation id, entry size, ground distance).
		''' Each is set on its own, and none depends on another in this class.
		''' </summary>
		Public Property MidLevelEntryYesNoId() As Integer
			Get
				Return m_MidLevelEntryYesNoId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_MidLevelEntryYesNoId, value, "MidLevelEntryYesNoId", True)
			End Set
		End Property

		Public Property MidLevelElevationYesNoId() As Integer
			Get
				Return m_MidLevelElevationYesNoId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_MidLevelElevationYesNoId, value, "MidLevelElevationYesNoId", True)
			End Set
		End Property

		''' <summary>
		''' Same handling as UseDescription: the setter stores the value as given, and the
		''' serialization callbacks convert blank text and Nothing.
		''' </summary>
		Public Property WallMaterialDescription() As String
			Get
				Return m_WallMaterialDescription
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(Of String)(m_WallMaterialDescription, value, "WallMaterialDescription", True)
			End Set
		End Property

		Public Property MidLevelEntrySize() As Integer
			Get
				Return m_MidLevelEntrySize
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_MidLevelEntrySize, value, "MidLevelEntrySize", True)
			End Set
		End Property

		Public Property MidLevelGroundDistance() As Integer
			Get
				Return m_MidLevelGroundDistance
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_MidLevelGroundDistance, value, "MidLevelGroundDistance", True)
			End Set
		End Property

		''' <summary>
		''' A value of False is indistinguishable from unset after serialization, because False is
		''' not emitted.
		''' </summary>
		Public Property MachineryBelowElevation() As Boolean
			Get
				Return m_MachineryBelowElevation
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_MachineryBelowElevation, value, "MachineryBelowElevation", True)
			End Set
		End Property

		Public Property MachineryElevation() As Integer
			Get
				Return m_MachineryElevation
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_MachineryElevation, value, "MachineryElevation", True)
			End Set
		End Property

		Public Property AppliancesBelowElevation() As Boolean
			Get
				Return m_AppliancesBelowElevation
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_AppliancesBelowElevation, value, "AppliancesBelowElevation", True)
			End Set
		End Property

		''' <summary>
		''' Integer id; zero is treated as default and omitted like the other YesNoId members.
		''' </summary>
		Public Property WasherDryersAboveElevationYesNoId() As Integer
			Get
				Return m_WasherDryersAboveElevationYesNoId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_WasherDryersAboveElevationYesNoId, value, "WasherDryersAboveElevationYesNoId", True)
			End Set
		End Property

		'** Implements Interface
		Public Property StatusCode() As Integer Implements Diamond.Common.Objects.Interfaces.IStatusCode.StatusCode
			Get
				' Returns the DetailStatusCode field, so reading through IStatusCode or directly
				' on this class gives the same value.
				Return m_DetailStatusCode
			End Get
			Set(ByVal value As Integer)
				' The name passed is "DetailStatusCode", the field's DataMember name, not the
				' property name StatusCode.
				MyBase.SetFieldValue(Of Integer)(m_DetailStatusCode, value, "DetailStatusCode", True)
			End Set
		End Property
#End Region

#Region "Serialization Handlers"

		''' <summary>
		''' Runs just before the object is written. Setting blank text to Nothing lets
		''' EmitDefaultValue False drop the element instead of writing an empty or whitespace-only
		''' string.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Example: "" or "   " becomes Nothing and is then omitted, while "Storage" is left as
			' is.
			If String.IsNullOrWhiteSpace(m_UseDescription) Then m_UseDescription = Nothing
			If String.IsNullOrWhiteSpace(m_WallMaterialDescription) Then m_WallMaterialDescription = Nothing
		End Sub

		''' <summary>
		''' Runs after writing and replaces any Nothing left by the previous handler with
		''' String.Empty. Whitespace-only text therefore comes back as "" rather than its original
		''' spaces.
		''' </summary>
		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Example: "  " became Nothing before the write and is "" once the write finishes.
			If m_UseDescription Is Nothing Then m_UseDescription = String.Empty
			If m_WallMaterialDescription Is Nothing Then m_WallMaterialDescription = String.Empty
		End Sub

		''' <summary>
		''' Runs after reading. A string element absent from the input leaves its field Nothing, so
		''' this sets String.Empty to match what the sending object held after its own write.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' The two fields are handled separately, so one can be blank while the other keeps its
			' text.
			If m_UseDescription Is Nothing Then m_UseDescription = String.Empty
			If m_WallMaterialDescription Is Nothing Then m_WallMaterialDescription = String.Empty
		End Sub

#End Region

	End Class
End Namespace
