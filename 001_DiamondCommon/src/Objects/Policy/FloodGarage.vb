' Carries the garage details recorded for one policy location: wall and venting answers, size,
' vent figures, thirteen equipment flags and an equipment value. Each protected field is tied to a
' column of the FloodGarage table through DataField and to a wire name through DataMember, so the
' same object can be loaded from the database and exchanged as a data contract. Every public
' property reads its backing field directly and writes through the inherited SetFieldValue,
' passing the field, the new value, a member name and True. StatusCode exposes the detail status
' column to code that works through IStatusCode. The serialization callbacks normalize the one
' String field: a blank value is set to Nothing before serializing so it is left out, and it
' becomes String.Empty again after serializing or deserializing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
    ''' <summary>
    ''' The DataTable key lists policy_id, policyimage_num and location_num, and the DataLoader
    ''' names the same connection and table; of those three key columns, only location_num has a
    ''' field declared in this class (m_LocationNum).
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "FloodGarage", "", New String() {"policy_id", "policyimage_num", "location_num"}), DataLoader("Connection_Company", "FloodGarage")> _
    Public Class FloodGarage
        Inherits InsPolicyObject
        Implements IStatusCode

#Region "Member Variable Declarations"
        ''' <summary>
        ''' Part of the table key, and typed IdValue rather than Integer like the other identifier
        ''' fields; with EmitDefaultValue False it is left out of the serialized output when it
        ''' holds its type's default.
        ''' </summary>
        <DataField("location_num"), DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
        Protected m_LocationNum As IdValue

        ''' <summary>
        ''' Boolean fields here use EmitDefaultValue False, so False is not written, and a reader
        ''' that finds the member absent keeps the default False; a stored False and a missing value
        ''' therefore look the same after a round trip.
        ''' </summary>
        <DataField("adjacent_or_beneath_building"), DataMember(Name:="AdjacentOrbeneathBuilding", EmitDefaultValue:=False)> _
        Protected m_AdjacentOrbeneathBuilding As Boolean

        ''' <summary>
        ''' Integer code and yes/no fields hold identifiers, not flags, and nothing in this class
        ''' limits their range; with EmitDefaultValue False, a value of 0 is omitted from the output
        ''' and read back as 0.
        ''' </summary>
        <DataField("equipment_valuecodetype_id"), DataMember(Name:="EquipmentValueCodeTypeId", EmitDefaultValue:=False)> _
        Protected m_EquipmentValueCodeTypeId As Integer

        <DataField("properly_vented_yesno_id"), DataMember(Name:="ProperlyVentedYesNoId", EmitDefaultValue:=False)> _
        Protected m_ProperlyVentedYesNoId As Integer

        <DataField("garage_onlyenclosure_yesno_id"), DataMember(Name:="GarageOnlyEnclosureYesNoId", EmitDefaultValue:=False)> _
        Protected m_GarageOnlyEnclosureYesNoId As Integer

        ''' <summary>
        ''' Unlike every other field in this class, this DataMember does not set EmitDefaultValue
        ''' False, so MachineryYesNoId is written to the output even when it is 0.
        ''' </summary>
        <DataField("machinery_yesno_id"), DataMember(Name:="MachineryYesNoId")> _
        Protected m_MachineryYesNoId As Integer

        <DataField("wallmaterialtype_id"), DataMember(Name:="WallMaterialTypeId", EmitDefaultValue:=False)> _
        Protected m_WallMaterialTypeId As Integer

        ''' <summary>
        ''' The only String field here, and the one the serialization callbacks adjust: an empty or
        ''' whitespace value such as "   " is set to Nothing before serializing so it is not
        ''' emitted, then replaced with String.Empty afterwards, so the original whitespace is not
        ''' kept.
        ''' </summary>
        <DataField("garage_material_dscr"), DataMember(Name:="GarageMaterialDescription", EmitDefaultValue:=False)> _
        Protected m_GarageMaterialDescription As String

        <DataField("other_purposes_yesno_id"), DataMember(Name:="OtherPurposesYesNoId", EmitDefaultValue:=False)> _
        Protected m_OtherPurposesYesNoId As Integer

        <DataField("walls_finished_yesno_id"), DataMember(Name:="WallsFinishedYesNoId", EmitDefaultValue:=False)> _
        Protected m_WallsFinishedYesNoId As Integer

        <DataField("size"), DataMember(Name:="Size", EmitDefaultValue:=False)> _
        Protected m_Size As Integer

        ''' <summary>
        ''' Vent count and vent area are stored as two separate integers; this class computes
        ''' nothing from them, does not check one against the other and does not reject negatives.
        ''' </summary>
        <DataField("number_of_vents"), DataMember(Name:="NumberOfVents", EmitDefaultValue:=False)> _
        Protected m_NumberOfVents As Integer

        <DataField("area_of_vents"), DataMember(Name:="AreaOfVents", EmitDefaultValue:=False)> _
        Protected m_AreaOfVents As Integer

        ''' <summary>
        ''' First of thirteen independent equipment flags, HasFurnace through HasWellWaterTank; none
        ''' excludes another, so any combination may be set.
        ''' </summary>
        <DataField("has_furnace"), DataMember(Name:="HasFurnace", EmitDefaultValue:=False)> _
        Protected m_HasFurnace As Boolean

        <DataField("has_oil_tank"), DataMember(Name:="HasOilTank", EmitDefaultValue:=False)> _
        Protected m_HasOilTank As Boolean

        <DataField("has_boiler"), DataMember(Name:="HasBoiler", EmitDefaultValue:=False)> _
        Protected m_HasBoiler As Boolean

        <DataField("has_water_tank"), DataMember(Name:="HasWaterTank", EmitDefaultValue:=False)> _
        Protected m_HasWaterTank As Boolean

        <DataField("has_heat_pump"), DataMember(Name:="HasHeatPump", EmitDefaultValue:=False)> _
        Protected m_HasHeatPump As Boolean

        <DataField("has_cistern"), DataMember(Name:="HasCistern", EmitDefaultValue:=False)> _
        Protected m_HasCistern As Boolean

        <DataField("has_generator"), DataMember(Name:="HasGenerator", EmitDefaultValue:=False)> _
        Protected m_HasGenerator As Boolean

        <DataField("has_fuel_tank"), DataMember(Name:="HasFuelTank", EmitDefaultValue:=False)> _
        Protected m_HasFuelTank As Boolean

        <DataField("has_air_conditioner"), DataMember(Name:="HasAirConditioner", EmitDefaultValue:=False)> _
        Protected m_HasAirConditioner As Boolean

        <DataField("has_water_filter"), DataMember(Name:="HasWaterFilter", EmitDefaultValue:=False)> _
        Protected m_HasWaterFilter As Boolean

        <DataField("has_compressor"), DataMember(Name:="HasCompressor", EmitDefaultValue:=False)> _
        Protected m_HasCompressor As Boolean

        <DataField("has_hot_water_heater"), DataMember(Name:="HasHotWaterHeater", EmitDefaultValue:=False)> _
        Protected m_HasHotWaterHeater As Boolean

        <DataField("has_well_water_tank"), DataMember(Name:="HasWellWaterTank", EmitDefaultValue:=False)> _
        Protected m_HasWellWaterTank As Boolean

        ''' <summary>
        ''' Decimal amount kept apart from the equipment flags and from EquipmentValueCodeTypeId; no
        ''' code here ties them together, and 0D is left out of the output.
        ''' </summary>
        <DataField("equipment_value"), DataMember(Name:="EquipmentValue", EmitDefaultValue:=False)> _
        Protected m_EquipmentValue As Decimal

        <DataField("walls_breakaway_yesno_id"), DataMember(Name:="WallsBreakawayYesNoId", EmitDefaultValue:=False)> _
        Protected m_WallsBreakawayYesNoId As Integer

        ''' <summary>
        ''' Backs the StatusCode property required by IStatusCode rather than a property of its own
        ''' name.
        ''' </summary>
        <DataField("detailstatuscode_id"), DataMember(Name:="DetailStatusCode", EmitDefaultValue:=False)> _
        Protected m_DetailStatusCode As Integer

#End Region
#Region "Public Property Declarations"
        ''' <summary>
        ''' Getters return the backing field as is, with no conversion, so the value read is
        ''' whatever was last assigned by a setter, a loader or a serialization callback.
        ''' </summary>
        Public Property LocationNum As IdValue
            Get
                Return Me.m_LocationNum
            End Get
            Set(ByVal value As IdValue)
                ' Setters never assign the field themselves; each hands the field, the new value,
                ' the member name and True to the inherited SetFieldValue, so change handling is
                ' not done here.
                Me.SetFieldValue(Of IdValue)(Me.m_LocationNum, value, "LocationNum", True)
            End Set
        End Property
        Public Property AdjacentOrbeneathBuilding As Boolean
            Get
                Return Me.m_AdjacentOrbeneathBuilding
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_AdjacentOrbeneathBuilding, value, "AdjacentOrbeneathBuilding", True)
            End Set
        End Property
        Public Property EquipmentValueCodeTypeId As Integer
            Get
                Return Me.m_EquipmentValueCodeTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_EquipmentValueCodeTypeId, value, "EquipmentValueCodeTypeId", True)
            End Set
        End Property
        Public Property ProperlyVentedYesNoId As Integer
            Get
                Return Me.m_ProperlyVentedYesNoId
            End Get
            Set(ByVal value As Integer)
                ' Whatever integer arrives is passed on unchecked; this property does not
                ' translate it into a yes or no.
                Me.SetFieldValue(Of Integer)(Me.m_ProperlyVentedYesNoId, value, "ProperlyVentedYesNoId", True)
            End Set
        End Property
        Public Property GarageOnlyEnclosureYesNoId As Integer
            Get
                Return Me.m_GarageOnlyEnclosureYesNoId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_GarageOnlyEnclosureYesNoId, value, "GarageOnlyEnclosureYesNoId", True)
            End Set
        End Property
        Public Property MachineryYesNoId As Integer
            Get
                Return Me.m_MachineryYesNoId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_MachineryYesNoId, value, "MachineryYesNoId", True)
            End Set
        End Property
        Public Property WallMaterialTypeId As Integer
            Get
                Return Me.m_WallMaterialTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_WallMaterialTypeId, value, "WallMaterialTypeId", True)
            End Set
        End Property
        Public Property GarageMaterialDescription As String
            Get
                Return Me.m_GarageMaterialDescription
            End Get
            Set(ByVal value As String)
                ' Nothing or whitespace is accepted and passed on as given; only the serialization
                ' callbacks change it, so a caller that assigned Nothing reads Nothing back until
                ' serialization runs.
                Me.SetFieldValue(Of String)(Me.m_GarageMaterialDescription, value, "GarageMaterialDescription", True)
            End Set
        End Property
        Public Property OtherPurposesYesNoId As Integer
            Get
                Return Me.m_OtherPurposesYesNoId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_OtherPurposesYesNoId, value, "OtherPurposesYesNoId", True)
            End Set
        End Property
        Public Property WallsFinishedYesNoId As Integer
            Get
                Return Me.m_WallsFinishedYesNoId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_WallsFinishedYesNoId, value, "WallsFinishedYesNoId", True)
            End Set
        End Property
        Public Property Size As Integer
            Get
                Return Me.m_Size
            End Get
            Set(ByVal value As Integer)
                ' Size is an Integer with no unit or bounds check in this class, so a negative
                ' value is stored as given.
                Me.SetFieldValue(Of Integer)(Me.m_Size, value, "Size", True)
            End Set
        End Property
        Public Property NumberOfVents As Integer
            Get
                Return Me.m_NumberOfVents
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_NumberOfVents, value, "NumberOfVents", True)
            End Set
        End Property
        Public Property AreaOfVents As Integer
            Get
                Return Me.m_AreaOfVents
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_AreaOfVents, value, "AreaOfVents", True)
            End Set
        End Property
        Public Property HasFurnace As Boolean
            Get
                Return Me.m_HasFurnace
            End Get
            Set(ByVal value As Boolean)
                ' Each flag setter passes its own property name, which in this class also equals
                ' the DataMember name of its field.
                Me.SetFieldValue(Of Boolean)(Me.m_HasFurnace, value, "HasFurnace", True)
            End Set
        End Property
        Public Property HasOilTank As Boolean
            Get
                Return Me.m_HasOilTank
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_HasOilTank, value, "HasOilTank", True)
            End Set
        End Property
        Public Property HasBoiler As Boolean
            Get
                Return Me.m_HasBoiler
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_HasBoiler, value, "HasBoiler", True)
            End Set
        End Property
        Public Property HasWaterTank As Boolean
            Get
                Return Me.m_HasWaterTank
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_HasWaterTank, value, "HasWaterTank", True)
            End Set
        End Property
        Public Property HasHeatPump As Boolean
            Get
                Return Me.m_HasHeatPump
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_HasHeatPump, value, "HasHeatPump", True)
            End Set
        End Property
        Public Property HasCistern As Boolean
            Get
                Return Me.m_HasCistern
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_HasCistern, value, "HasCistern", True)
            End Set
        End Property
        Public Property HasGenerator As Boolean
            Get
                Return Me.m_HasGenerator
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_HasGenerator, value, "HasGenerator", True)
            End Set
        End Property
        Public Property HasFuelTank As Boolean
            Get
                Return Me.m_HasFuelTank
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_HasFuelTank, value, "HasFuelTank", True)
            End Set
        End Property
        Public Property HasAirConditioner As Boolean
            Get
                Return Me.m_HasAirConditioner
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_HasAirConditioner, value, "HasAirConditioner", True)
            End Set
        End Property
        Public Property HasWaterFilter As Boolean
            Get
                Return Me.m_HasWaterFilter
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_HasWaterFilter, value, "HasWaterFilter", True)
            End Set
        End Property
        Public Property HasCompressor As Boolean
            Get
                Return Me.m_HasCompressor
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_HasCompressor, value, "HasCompressor", True)
            End Set
        End Property
        Public Property HasHotWaterHeater As Boolean
            Get
                Return Me.m_HasHotWaterHeater
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_HasHotWaterHeater, value, "HasHotWaterHeater", True)
            End Set
        End Property
        Public Property HasWellWaterTank As Boolean
            Get
                Return Me.m_HasWellWaterTank
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_HasWellWaterTank, value, "HasWellWaterTank", True)
            End Set
        End Property
        Public Property EquipmentValue As Decimal
            Get
                Return Me.m_EquipmentValue
            End Get
            Set(ByVal value As Decimal)
                ' Decimal keeps the amount exact, so a value such as 12500.50 round-trips without
                ' binary floating-point error.
                Me.SetFieldValue(Of Decimal)(Me.m_EquipmentValue, value, "EquipmentValue", True)
            End Set
        End Property
        Public Property WallsBreakawayYesNoId As Integer
            Get
                Return Me.m_WallsBreakawayYesNoId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_WallsBreakawayYesNoId, value, "WallsBreakawayYesNoId", True)
            End Set
        End Property

        ''' <summary>
        ''' Implements IStatusCode.StatusCode over m_DetailStatusCode; the name handed to
        ''' SetFieldValue is DetailStatusCode, the field's DataMember name, not the property name,
        ''' unlike every other setter in this class, where the two are the same.
        ''' </summary>
        Public Property StatusCode As Integer Implements IStatusCode.StatusCode
            Get
                Return Me.m_DetailStatusCode
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_DetailStatusCode, value, "DetailStatusCode", True)
            End Set
        End Property
#End Region
#Region "Serialization Event Handlers"
        ''' <summary>
        ''' Method that handles setting default values prior to serialization.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Set null versions of String members.
            If (String.IsNullOrWhiteSpace(Me.m_GarageMaterialDescription)) Then Me.m_GarageMaterialDescription = Nothing
        End Sub

        ''' <summary>
        ''' Method that handles resetting and post serialization cleanup.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Set String members back to String.Empty.
            If (Me.m_GarageMaterialDescription Is Nothing) Then Me.m_GarageMaterialDescription = String.Empty
        End Sub

        ''' <summary>
        ''' Method that handles setting default values during deserialization.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Set String members back to String.Empty.
            If (Me.m_GarageMaterialDescription Is Nothing) Then Me.m_GarageMaterialDescription = String.Empty
        End Sub

#End Region
    End Class
End Namespace
