' Holds one vehicle description row as a serializable table object derived from InsTableObject:
' identifying text, engine and drivetrain codes, weights and several value figures. Every property
' reads its protected backing field directly and writes through the inherited SetFieldValue, so
' each field is the single store shared by the properties, the converters and the serialization
' callbacks. The shared ConvertToGeneric overloads copy rows into VehicleInfoLookupResults, singly
' or a whole collection, and ConvertFromGeneric copies a result back, joining and splitting the
' engine fields in matching ways. Around data contract serialization, blank strings become Nothing
' so they are left out, and are then set back to String.Empty afterwards and after
' deserialization.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.VehicleInfoLookup
Imports System.Runtime.Serialization

Namespace Objects.VehicleInfoLookup
''' <summary>
''' The DataContract namespace fixes the XML namespace of the serialized form, so changing it
''' changes the wire contract for every peer. DataTable pairs the class with the RedbookLookup table
''' in Connection_Company and names redbook_lookup_id as the key column. DataFieldMissing lists
''' added_date, which has no field in this class.
''' </summary>
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "RedbookLookup", "redbook_lookup_id", New String() {"redbook_lookup_id"})>
<DataFieldMissing("added_date")>
Public Class RedbookLookup
    Inherits InsTableObject

#Region "Constructors"

    ''' <summary>
    ''' The constructor body is empty, but field initializers still run. Every String field except
    ''' the six declared without one starts as String.Empty, numeric fields start at 0, and the id
    ''' starts as Nothing.
    ''' </summary>
    Public Sub New()
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' The serialization callbacks never touch this field. If deserialized input has no id, it
    ''' stays Nothing until the getter below fills it.
    ''' </summary>
    <DataField("redbook_lookup_id"), DataMember(Name:="RedbookLookupId", EmitDefaultValue:=False)>
    Protected m_RedbookLookupId As IdValue

    Public Property RedbookLookupId() As IdValue
        Get
            ' The id is created lazily on first read, so the getter never returns Nothing. This is
            ' why ConvertFromGeneric can write RedbookLookupId.Id on a freshly constructed object
            ' without checking first.
            If m_RedbookLookupId Is Nothing Then
                m_RedbookLookupId = New IdValue()
            End If
            Return m_RedbookLookupId
        End Get
        Set(ByVal Value As IdValue)
            ' Every setter in this class has this shape: it passes the backing field, the new
            ' value, the property's own name and True to the inherited SetFieldValue instead of
            ' assigning the field. A new property should follow the same pattern, and should pass
            ' its own name.
            SetFieldValue(Of IdValue)(m_RedbookLookupId, Value, "RedbookLookupId", True)
        End Set
    End Property

    ''' <summary>
    ''' Numeric fields default to 0. Because EmitDefaultValue is off, a 0 is left out of the
    ''' serialized form, and an absent member comes back as 0 on deserialization.
    ''' </summary>
    <DataField("year"), DataMember(Name:="Year", EmitDefaultValue:=False)>
    Protected m_Year As Integer

    Public Property Year() As Integer
        Get
            Return m_Year
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_Year, Value, "Year", True)
        End Set
    End Property

    ''' <summary>
    ''' String fields start as String.Empty rather than Nothing, so readers get a non-null value.
    ''' The three serialization callbacks at the end of the class keep that true across a round
    ''' trip.
    ''' </summary>
    <DataField("manufacturer"), DataMember(Name:="Manufacturer", EmitDefaultValue:=False)>
    Protected m_Manufacturer As String = String.Empty
    Public Property Manufacturer() As String
        Get
            Return m_Manufacturer
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_Manufacturer, Value, "Manufacturer", True)
        End Set
    End Property

    ''' <summary>
    ''' ConvertToGeneric writes this as ModelNum on the result, and ConvertFromGeneric reads it back
    ''' from ModelNum.
    ''' </summary>
    <DataField("model_number"), DataMember(Name:="ModelNumber", EmitDefaultValue:=False)>
    Protected m_ModelNumber As String = String.Empty
    Public Property ModelNumber() As String
        Get
            Return m_ModelNumber
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_ModelNumber, Value, "ModelNumber", True)
        End Set
    End Property

    <DataField("make"), DataMember(Name:="Make", EmitDefaultValue:=False)>
    Protected m_Make As String = String.Empty
    Public Property Make() As String
        Get
            Return m_Make
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_Make, Value, "Make", True)
        End Set
    End Property

    <DataField("model"), DataMember(Name:="Model", EmitDefaultValue:=False)>
    Protected m_Model As String = String.Empty
    Public Property Model() As String
        Get
            Return m_Model
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_Model, Value, "Model", True)
        End Set
    End Property

    <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String = String.Empty
    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_Description, Value, "Description", True)
        End Set
    End Property

    <DataField("model_trim_code"), DataMember(Name:="ModelTrimCode", EmitDefaultValue:=False)>
    Protected m_ModelTrimCode As String = String.Empty
    Public Property ModelTrimCode() As String
        Get
            Return m_ModelTrimCode
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_ModelTrimCode, Value, "ModelTrimCode", True)
        End Set
    End Property

    <DataField("num_of_doors"), DataMember(Name:="NumOfDoors", EmitDefaultValue:=False)>
    Protected m_NumOfDoors As Integer

    Public Property NumOfDoors() As Integer
        Get
            Return m_NumOfDoors
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_NumOfDoors, Value, "NumOfDoors", True)
        End Set
    End Property

    <DataField("style_code"), DataMember(Name:="StyleCode", EmitDefaultValue:=False)>
    Protected m_StyleCode As String = String.Empty
    Public Property StyleCode() As String
        Get
            Return m_StyleCode
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_StyleCode, Value, "StyleCode", True)
        End Set
    End Property

    <DataField("drive_train"), DataMember(Name:="DriveTrain", EmitDefaultValue:=False)>
    Protected m_DriveTrain As String = String.Empty
    Public Property DriveTrain() As String
        Get
            Return m_DriveTrain
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_DriveTrain, Value, "DriveTrain", True)
        End Set
    End Property

    <DataField("cab_designation"), DataMember(Name:="CabDesignation", EmitDefaultValue:=False)>
    Protected m_CabDesignation As String = String.Empty
    Public Property CabDesignation() As String
        Get
            Return m_CabDesignation
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_CabDesignation, Value, "CabDesignation", True)
        End Set
    End Property

    <DataField("wheel_power"), DataMember(Name:="WheelPower", EmitDefaultValue:=False)>
    Protected m_WheelPower As String = String.Empty
    Public Property WheelPower() As String
        Get
            Return m_WheelPower
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_WheelPower, Value, "WheelPower", True)
        End Set
    End Property

    <DataField("vehicle_type"), DataMember(Name:="VehicleType", EmitDefaultValue:=False)>
    Protected m_VehicleType As String = String.Empty
    Public Property VehicleType() As String
        Get
            Return m_VehicleType
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_VehicleType, Value, "VehicleType", True)
        End Set
    End Property

    <DataField("bed_code"), DataMember(Name:="BedCode", EmitDefaultValue:=False)>
    Protected m_BedCode As String = String.Empty
    Public Property BedCode() As String
        Get
            Return m_BedCode
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_BedCode, Value, "BedCode", True)
        End Set
    End Property

    <DataField("top_code"), DataMember(Name:="TopCode", EmitDefaultValue:=False)>
    Protected m_TopCode As String = String.Empty
    Public Property TopCode() As String
        Get
            Return m_TopCode
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_TopCode, Value, "TopCode", True)
        End Set
    End Property

    ''' <summary>
    ''' Where this text goes in ConvertToGeneric depends on EngineManufacturer. It lands in
    ''' EngineInfo when the manufacturer is empty and in EngineTypeDescription otherwise.
    ''' </summary>
    <DataField("engine"), DataMember(Name:="Engine", EmitDefaultValue:=False)>
    Protected m_Engine As String = String.Empty
    Public Property Engine() As String
        Get
            Return m_Engine
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_Engine, Value, "Engine", True)
        End Set
    End Property

    ''' <summary>
    ''' The contract name is NumofCylinders, which differs in case from the property. Data contract
    ''' member names are matched exactly, so serialized data must use this spelling, and renaming it
    ''' would stop existing payloads from filling the field.
    ''' </summary>
    <DataField("num_of_cylinders"), DataMember(Name:="NumofCylinders", EmitDefaultValue:=False)>
    Protected m_NumOfCylinders As Integer

    ''' <summary>
    ''' Held as an Integer here, but the result type carries it as text. ConvertToGeneric formats it
    ''' and ConvertFromGeneric parses it back.
    ''' </summary>
    Public Property NumOfCylinders() As Integer
        Get
            Return m_NumOfCylinders
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_NumOfCylinders, Value, "NumOfCylinders", True)
        End Set
    End Property

    ''' <summary>
    ''' EngineSize and EngineCubicInch are Decimal, and both converters copy them directly to and
    ''' from the result without formatting.
    ''' </summary>
    <DataField("engine_size"), DataMember(Name:="EngineSize", EmitDefaultValue:=False)>
    Protected m_EngineSize As Decimal

    Public Property EngineSize() As Decimal
        Get
            Return m_EngineSize
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(Of Decimal)(m_EngineSize, Value, "EngineSize", True)
        End Set
    End Property

    <DataField("turbo_type"), DataMember(Name:="TurboType", EmitDefaultValue:=False)>
    Protected m_TurboType As String = String.Empty
    Public Property TurboType() As String
        Get
            Return m_TurboType
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_TurboType, Value, "TurboType", True)
        End Set
    End Property

    <DataField("fuel_used"), DataMember(Name:="FuelUsed", EmitDefaultValue:=False)>
    Protected m_FuelUsed As String = String.Empty
    Public Property FuelUsed() As String
        Get
            Return m_FuelUsed
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_FuelUsed, Value, "FuelUsed", True)
        End Set
    End Property

    <DataField("engine_cubic_inch"), DataMember(Name:="EngineCubicInch", EmitDefaultValue:=False)>
    Protected m_EngineCubicInch As Decimal
    Public Property EngineCubicInch() As Decimal
        Get
            Return m_EngineCubicInch
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(Of Decimal)(m_EngineCubicInch, Value, "EngineCubicInch", True)
        End Set
    End Property

    ''' <summary>
    ''' The column name num_of_speed_of_tran and the contract name NumOfSpeedOfTrans are
    ''' independent. Each attribute argument can change without affecting the other, but each change
    ''' breaks its own consumer.
    ''' </summary>
    <DataField("num_of_speed_of_tran"), DataMember(Name:="NumOfSpeedOfTrans", EmitDefaultValue:=False)>
    Protected m_NumOfSpeedOfTrans As Integer
    Public Property NumOfSpeedOfTrans() As Integer
        Get
            Return m_NumOfSpeedOfTrans
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_NumOfSpeedOfTrans, Value, "NumOfSpeedOfTrans", True)
        End Set
    End Property

    <DataField("transmission_type"), DataMember(Name:="TransmissionType", EmitDefaultValue:=False)>
    Protected m_TransmissionType As String = String.Empty
    Public Property TransmissionType() As String
        Get
            Return m_TransmissionType
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_TransmissionType, Value, "TransmissionType", True)
        End Set
    End Property

    <DataField("air_conditioning"), DataMember(Name:="AirConditioning", EmitDefaultValue:=False)>
    Protected m_AirConditioning As String = String.Empty
    Public Property AirConditioning() As String
        Get
            Return m_AirConditioning
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_AirConditioning, Value, "AirConditioning", True)
        End Set
    End Property

    <DataField("brake_code"), DataMember(Name:="BrakeCode", EmitDefaultValue:=False)>
    Protected m_BrakeCode As String = String.Empty
    Public Property BrakeCode() As String
        Get
            Return m_BrakeCode
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_BrakeCode, Value, "BrakeCode", True)
        End Set
    End Property

    <DataField("restraint"), DataMember(Name:="Restraint", EmitDefaultValue:=False)>
    Protected m_Restraint As String = String.Empty
    Public Property Restraint() As String
        Get
            Return m_Restraint
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_Restraint, Value, "Restraint", True)
        End Set
    End Property

    ''' <summary>
    ''' Held as Decimal here but as text on VehicleInfoLookupResults. ConvertToGeneric formats it
    ''' and ConvertFromGeneric parses it back, so both sides must stay in step.
    ''' </summary>
    <DataField("shipping_weight"), DataMember(Name:="ShippingWeight", EmitDefaultValue:=False)>
    Protected m_ShippingWeight As Decimal
    Public Property ShippingWeight() As Decimal
        Get
            Return m_ShippingWeight
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(Of Decimal)(m_ShippingWeight, Value, "ShippingWeight", True)
        End Set
    End Property

    <DataField("num_of_passengers"), DataMember(Name:="NumOfPassengers", EmitDefaultValue:=False)>
    Protected m_NumOfPassengers As Integer

    Public Property NumOfPassengers() As Integer
        Get
            Return m_NumOfPassengers
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_NumOfPassengers, Value, "NumOfPassengers", True)
        End Set
    End Property

    <DataField("equipment_code"), DataMember(Name:="EquipmentCode", EmitDefaultValue:=False)>
    Protected m_EquipmentCode As String = String.Empty
    Public Property EquipmentCode() As String
        Get
            Return m_EquipmentCode
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_EquipmentCode, Value, "EquipmentCode", True)
        End Set
    End Property

    ''' <summary>
    ''' Unlike ShippingWeight, GrossVehicleWeight is copied as a number in both directions, with no
    ''' text conversion.
    ''' </summary>
    <DataField("gross_vehicle_weight"), DataMember(Name:="GrossVehicleWeight", EmitDefaultValue:=False)>
    Protected m_GrossVehicleWeight As Decimal
    Public Property GrossVehicleWeight() As Decimal
        Get
            Return m_GrossVehicleWeight
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(Of Decimal)(m_GrossVehicleWeight, Value, "GrossVehicleWeight", True)
        End Set
    End Property

    <DataField("wheel_base"), DataMember(Name:="WheelBase", EmitDefaultValue:=False)>
    Protected m_WheelBase As String = String.Empty
    Public Property WheelBase() As String
        Get
            Return m_WheelBase
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_WheelBase, Value, "WheelBase", True)
        End Set
    End Property

    ''' <summary>
    ''' NetWeight is stored as text, unlike the Decimal weight fields, and passes through both
    ''' converters unchanged.
    ''' </summary>
    <DataField("net_weight"), DataMember(Name:="NetWeight", EmitDefaultValue:=False)>
    Protected m_NetWeight As String = String.Empty
    Public Property NetWeight() As String
        Get
            Return m_NetWeight
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_NetWeight, Value, "NetWeight", True)
        End Set
    End Property

    <DataField("miles_table"), DataMember(Name:="MilesTable", EmitDefaultValue:=False)>
    Protected m_MilesTable As String = String.Empty
    Public Property MilesTable() As String
        Get
            Return m_MilesTable
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_MilesTable, Value, "MilesTable", True)
        End Set
    End Property


    ''' <summary>
    ''' FactorySRP and the six value fields after it are stored as text. Both converters pass them
    ''' through as-is with no parsing, so any number format in them is preserved exactly.
    ''' </summary>
    <DataField("factory_srp"), DataMember(Name:="FactorySRP", EmitDefaultValue:=False)>
    Protected m_FactorySRP As String = String.Empty
    Public Property FactorySRP() As String
        Get
            Return m_FactorySRP
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_FactorySRP, Value, "FactorySRP", True)
        End Set
    End Property

    <DataField("finance_value"), DataMember(Name:="FinanceValue", EmitDefaultValue:=False)>
    Protected m_FinanceValue As String = String.Empty
    Public Property FinanceValue() As String
        Get
            Return m_FinanceValue
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_FinanceValue, Value, "FinanceValue", True)
        End Set
    End Property


    <DataField("wholesale_value"), DataMember(Name:="WholesaleValue", EmitDefaultValue:=False)>
    Protected m_WholesaleValue As String = String.Empty
    Public Property WholesaleValue() As String
        Get
            Return m_WholesaleValue
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_WholesaleValue, Value, "WholesaleValue", True)
        End Set
    End Property


    <DataField("retail_value"), DataMember(Name:="RetailValue", EmitDefaultValue:=False)>
    Protected m_RetailValue As String = String.Empty
    Public Property RetailValue() As String
        Get
            Return m_RetailValue
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_RetailValue, Value, "RetailValue", True)
        End Set
    End Property

    <DataField("finance_value_b"), DataMember(Name:="FinanceValueB", EmitDefaultValue:=False)>
    Protected m_FinanceValueB As String = String.Empty
    Public Property FinanceValueB() As String
        Get
            Return m_FinanceValueB
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_FinanceValueB, Value, "FinanceValueB", True)
        End Set
    End Property

    <DataField("wholesale_value_b"), DataMember(Name:="WholesaleValueB", EmitDefaultValue:=False)>
    Protected m_WholesaleValueB As String = String.Empty
    Public Property WholesaleValueB() As String
        Get
            Return m_WholesaleValueB
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_WholesaleValueB, Value, "WholesaleValueB", True)
        End Set
    End Property


    <DataField("retail_value_b"), DataMember(Name:="RetailValueB", EmitDefaultValue:=False)>
    Protected m_RetailValueB As String = String.Empty
    Public Property RetailValueB() As String
        Get
            Return m_RetailValueB
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_RetailValueB, Value, "RetailValueB", True)
        End Set
    End Property

    <DataField("system_control_number"), DataMember(Name:="SystemControlNumber", EmitDefaultValue:=False)>
    Protected m_SystemControlNumber As String = String.Empty
    Public Property SystemControlNumber() As String
        Get
            Return m_SystemControlNumber
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_SystemControlNumber, Value, "SystemControlNumber", True)
        End Set
    End Property

    ''' <summary>
    ''' GrossCombinedWeight is Decimal and is copied directly in both converters.
    ''' </summary>
    <DataField("gross_combined_weight"), DataMember(Name:="GrossCombinedWeight", EmitDefaultValue:=False)>
    Protected m_GrossCombinedWeight As Decimal
    Public Property GrossCombinedWeight() As Decimal
        Get
            Return m_GrossCombinedWeight
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(Of Decimal)(m_GrossCombinedWeight, Value, "GrossCombinedWeight", True)
        End Set
    End Property

    <DataField("rear_axle_model"), DataMember(Name:="RearAxleModel", EmitDefaultValue:=False)>
    Protected m_RearAxleModel As String
    Public Property RearAxleModel() As String
        Get
            Return m_RearAxleModel
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_RearAxleModel, Value, "RearAxleModel", True)
        End Set
    End Property

    <DataField("rear_axle_manufacturer"), DataMember(Name:="RearAxleManufacturer", EmitDefaultValue:=False)>
    Protected m_RearAxleManufacturer As String
    Public Property RearAxleManufacturer() As String
        Get
            Return m_RearAxleManufacturer
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_RearAxleManufacturer, Value, "RearAxleManufacturer", True)
        End Set
    End Property


    ''' <summary>
    ''' The converters map this to TransmissionInfo on the result, and back from TransmissionInfo.
    ''' </summary>
    <DataField("transmission_manufacturer"), DataMember(Name:="TransmissionManufacturer", EmitDefaultValue:=False)>
    Protected m_TransmissionManufacturer As String
    Public Property TransmissionManufacturer() As String
        Get
            Return m_TransmissionManufacturer
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_TransmissionManufacturer, Value, "TransmissionManufacturer", True)
        End Set
    End Property

    <DataField("front_axle_model"), DataMember(Name:="FrontAxleModel", EmitDefaultValue:=False)>
    Protected m_FrontAxleModel As String
    Public Property FrontAxleModel() As String
        Get
            Return m_FrontAxleModel
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_FrontAxleModel, Value, "FrontAxleModel", True)
        End Set
    End Property

    <DataField("front_axle_manufacturer"), DataMember(Name:="FrontAxleManufacturer", EmitDefaultValue:=False)>
    Protected m_FrontAxleManufacturer As String
    Public Property FrontAxleManufacturer() As String
        Get
            Return m_FrontAxleManufacturer
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_FrontAxleManufacturer, Value, "FrontAxleManufacturer", True)
        End Set
    End Property

    ''' <summary>
    ''' Whether this is empty decides how Engine and EngineManufacturer are mapped onto EngineInfo
    ''' and EngineTypeDescription in ConvertToGeneric.
    ''' </summary>
    <DataField("engine_manufacturer"), DataMember(Name:="EngineManufacturer", EmitDefaultValue:=False)>
    Protected m_EngineManufacturer As String
    Public Property EngineManufacturer() As String
        Get
            Return m_EngineManufacturer
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_EngineManufacturer, Value, "EngineManufacturer", True)
        End Set
    End Property

    ''' <summary>
    ''' This overload passes String.Empty as the vin to the collection overload, so the Vin guard in
    ''' the single-row copy decides whether any result's Vin is touched.
    ''' </summary>
    Public Shared Sub ConvertToGeneric(ByVal source As InsCollection(Of RedbookLookup), ByRef destination As InsCollection(Of VehicleInfoLookupResults))
        ConvertToGeneric(source, destination, String.Empty)
    End Sub

    ''' <summary>
    ''' Appends one new VehicleInfoLookupResults per source row, in source order, to the existing
    ''' destination collection. The destination is never replaced, so it must already exist, and
    ''' items already in it are kept. The same vin is passed for every row. An empty source leaves
    ''' the destination unchanged.
    ''' </summary>
    Public Shared Sub ConvertToGeneric(ByVal source As InsCollection(Of RedbookLookup), ByRef destination As InsCollection(Of VehicleInfoLookupResults), ByVal vin As String)
        For Each item As RedbookLookup In source
            ' A fresh result object is created for each row, so no state carries over between
            ' rows. The single-row copy fills it before it is added.
            Dim iTemp As New VehicleInfoLookupResults
            ConvertToGeneric(item, iTemp, vin)
            destination.Add(iTemp)
        Next
    End Sub

    ''' <summary>
    ''' Copies one row field by field into an existing destination. The ByRef parameter is never
    ''' reassigned, so the caller must pass a non-null object. Most values keep their names. A few
    ''' are renamed, such as ModelNumber to ModelNum, and some change type to text, such as the
    ''' cylinder count and shipping weight.
    ''' </summary>
    Public Shared Sub ConvertToGeneric(ByVal source As RedbookLookup, ByRef destination As VehicleInfoLookupResults, ByVal vin As String)
        ' RedbookLookupId is read through its getter, which creates an empty IdValue if none
        ' exists. A row with no stored id therefore passes on whatever that new IdValue holds
        ' rather than failing.
        destination.Id = source.RedbookLookupId.Id
        ' Every row converted here is tagged with the fixed lookup type 2, which is not derived
        ' from the row. ConvertFromGeneric does not read it back.
        destination.VehicleInfoLookupTypeId = 2
        destination.AirConditioning = source.AirConditioning
        destination.BedCode = source.BedCode
        destination.BrakeCode = source.BrakeCode
        destination.CabDesignation = source.CabDesignation
        destination.Description = source.Description
        destination.DriveTrain = source.DriveTrain
        destination.EngineCubicInch = source.EngineCubicInch
        destination.EngineSize = source.EngineSize
        destination.EquipmentCode = source.EquipmentCode
        destination.FuelUsed = source.FuelUsed
        destination.GrossVehicleWeight = source.GrossVehicleWeight
        destination.Make = source.Make
        destination.Manufacturer = source.Manufacturer
        destination.MilesTable = source.MilesTable
        destination.Model = source.Model
        destination.ModelNum = source.ModelNumber
        ' Vin is written only when SafeLength reports a positive length for the vin argument.
        ' Otherwise the destination keeps whatever Vin it already had.
        If (Extensions.SafeLength(vin) > 0) Then
            destination.Vin = vin
        End If
        destination.NetWeight = source.NetWeight
        ' Cylinders and CylindersDescription both receive the same text. For NumOfCylinders = 6
        ' both become "6", and an unset count of 0 becomes "0" rather than empty. Only Cylinders
        ' is parsed back in ConvertFromGeneric.
        destination.Cylinders = source.NumOfCylinders.ToString
        destination.CylindersDescription = source.NumOfCylinders.ToString
        destination.NumOfDoors = source.NumOfDoors
        destination.NumOfPassengers = source.NumOfPassengers
        destination.NumOfSpeedOfTrans = source.NumOfSpeedOfTrans
        destination.Restraint = source.Restraint
        ' Decimal.ToString uses the current culture, so 3450.5 becomes "3450,5" under a
        ' comma-decimal culture. ConvertFromGeneric parses with Decimal.TryParse in the current
        ' culture, so a round trip within one culture returns the same number.
        destination.ShippingWeight = source.ShippingWeight.ToString
        destination.StyleCode = source.StyleCode
        destination.TopCode = source.TopCode
        destination.TransmissionType = source.TransmissionType
        destination.TurboType = source.TurboType
        destination.VehicleType = source.VehicleType
        destination.WheelBase = source.WheelBase
        destination.WheelPower = source.WheelPower
        destination.Year = source.Year
        destination.FactorySRP = source.FactorySRP
        destination.FinanceValue = source.FinanceValue
        destination.FinanceValueB = source.FinanceValueB
        destination.WholesaleValue = source.WholesaleValue
        destination.WholesaleValueB = source.WholesaleValueB
        destination.RetailValue = source.RetailValue
        destination.RetailValueB = source.RetailValueB
        destination.SystemControlNumber = source.SystemControlNumber
        destination.GrossCombinedWeight = source.GrossCombinedWeight
        destination.RearAxleModel = source.RearAxleModel
        destination.RearAxleManufacturer = source.RearAxleManufacturer
        ' TransmissionManufacturer is carried as TransmissionInfo. ConvertFromGeneric reverses
        ' exactly this rename, so changing either side needs the matching change in the other.
        destination.TransmissionInfo = source.TransmissionManufacturer
        destination.FrontAxleModel = source.FrontAxleModel
        destination.FrontAxleManufacturer = source.FrontAxleManufacturer
        ' The engine text is split on whether EngineManufacturer has content. With Engine "V8" and
        ' an empty manufacturer, EngineInfo becomes "V8" and EngineTypeDescription is left as the
        ' destination had it. With manufacturer "M", EngineInfo becomes "M" and
        ' EngineTypeDescription becomes "V8". ConvertFromGeneric undoes this by testing
        ' EngineTypeDescription, so the two branches must stay mirrored.
        If (Extensions.SafeLength(source.EngineManufacturer) = 0) Then
            destination.EngineInfo = source.Engine
        Else
            destination.EngineInfo = source.EngineManufacturer
            destination.EngineTypeDescription = source.Engine
        End If

        ' The new-record flag is copied last, after every property assignment above.
        destination.SetIsNewValue(source.IsNew)
    End Sub

    ''' <summary>
    ''' Reverses the single-row ConvertToGeneric, writing into an existing RedbookLookup that must
    ''' be non-null because the ByRef parameter is never reassigned. Vin, VehicleInfoLookupTypeId
    ''' and CylindersDescription on the source are not read.
    ''' </summary>
    Public Shared Sub ConvertFromGeneric(ByVal source As VehicleInfoLookupResults, ByRef destination As RedbookLookup)
        ' This relies on the lazy RedbookLookupId getter, so it works on a destination whose id
        ' has never been set.
        destination.RedbookLookupId.Id = source.Id
        destination.AirConditioning = source.AirConditioning
        destination.BedCode = source.BedCode
        destination.BrakeCode = source.BrakeCode
        destination.CabDesignation = source.CabDesignation
        destination.Description = source.Description
        destination.DriveTrain = source.DriveTrain
        ' Overwritten further down by EngineTypeDescription when that is not empty. Only the last
        ' assignment to Engine takes effect.
        destination.Engine = source.EngineInfo
        destination.EngineCubicInch = source.EngineCubicInch
        destination.EngineSize = source.EngineSize
        destination.EquipmentCode = source.EquipmentCode
        destination.FuelUsed = source.FuelUsed
        destination.GrossVehicleWeight = source.GrossVehicleWeight
        destination.Make = source.Make
        destination.Manufacturer = source.Manufacturer
        destination.MilesTable = source.MilesTable
        destination.Model = source.Model
        destination.ModelNumber = source.ModelNum
        destination.NetWeight = source.NetWeight
        ' Passing a property ByRef makes VB copy it to a temporary, call TryParse, then write the
        ' result back through the setter. TryParse outputs 0 on failure, so text such as "" or
        ' "V6" sets NumOfCylinders to 0, while "6" sets 6. The Boolean result is ignored.
        Integer.TryParse(source.Cylinders, destination.NumOfCylinders)
        destination.NumOfDoors = source.NumOfDoors
        destination.NumOfPassengers = source.NumOfPassengers
        destination.NumOfSpeedOfTrans = source.NumOfSpeedOfTrans
        destination.Restraint = source.Restraint
        ' The same copy-back pattern applies here. Empty or unparseable ShippingWeight text stores
        ' 0, and parsing follows the current culture, matching the ToString in ConvertToGeneric.
        Decimal.TryParse(source.ShippingWeight, destination.ShippingWeight)
        destination.StyleCode = source.StyleCode
        destination.TopCode = source.TopCode
        destination.TransmissionType = source.TransmissionType
        destination.TurboType = source.TurboType
        destination.VehicleType = source.VehicleType
        destination.WheelBase = source.WheelBase
        destination.WheelPower = source.WheelPower
        destination.Year = source.Year
        destination.FactorySRP = source.FactorySRP
        destination.FinanceValue = source.FinanceValue
        destination.FinanceValueB = source.FinanceValueB
        destination.WholesaleValue = source.WholesaleValue
        destination.WholesaleValueB = source.WholesaleValueB
        destination.RetailValue = source.RetailValue
        destination.RetailValueB = source.RetailValueB
        destination.SystemControlNumber = source.SystemControlNumber
        destination.GrossCombinedWeight = source.GrossCombinedWeight
        destination.RearAxleModel = source.RearAxleModel
        destination.RearAxleManufacturer = source.RearAxleManufacturer
        ' This mirrors the TransmissionManufacturer-to-TransmissionInfo rename in
        ' ConvertToGeneric.
        destination.TransmissionManufacturer = source.TransmissionInfo
        destination.FrontAxleModel = source.FrontAxleModel
        destination.FrontAxleManufacturer = source.FrontAxleManufacturer
        ' This runs after the Engine assignment from EngineInfo near the top of the method. A
        ' zero-length EngineTypeDescription keeps EngineInfo in Engine and clears
        ' EngineManufacturer. Otherwise Engine ends up holding EngineTypeDescription, and
        ' EngineInfo is kept only in EngineManufacturer. Keep the two Engine assignments in this
        ' order, because only the later one survives.
        If (Extensions.SafeLength(source.EngineTypeDescription) = 0) Then
            destination.EngineManufacturer = String.Empty
        Else
            destination.EngineManufacturer = source.EngineInfo
            destination.Engine = source.EngineTypeDescription
        End If
        ' As in ConvertToGeneric, the new-record flag is copied after all other assignments.
        destination.SetIsNewValue(source.IsNew)
    End Sub

#End Region

#Region "Serialization Methods"

    ''' <summary>
    ''' Runs just before the data contract serializer writes this object. Every String field that is
    ''' Nothing, empty or only whitespace is set to Nothing, and because each DataMember has
    ''' EmitDefaultValue off, those members are left out of the output. Non-blank text is written
    ''' unchanged, surrounding spaces included. A string field added to the class needs an entry
    ''' here and in both callbacks below.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        ' A value of "   " passes IsNullOrWhiteSpace, becomes Nothing and is not written. A value
        ' of " A " is kept and written with its spaces.
        If String.IsNullOrWhiteSpace(m_Manufacturer) Then
            m_Manufacturer = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_ModelNumber) Then
            m_ModelNumber = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_Make) Then
            m_Make = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_Model) Then
            m_Model = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_Description) Then
            m_Description = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_ModelTrimCode) Then
            m_ModelTrimCode = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_StyleCode) Then
            m_StyleCode = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_DriveTrain) Then
            m_DriveTrain = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_CabDesignation) Then
            m_CabDesignation = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_WheelPower) Then
            m_WheelPower = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_VehicleType) Then
            m_VehicleType = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_BedCode) Then
            m_BedCode = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_TopCode) Then
            m_TopCode = Nothing
        End If

        ' Blanking Engine here changes the live object until OnSerialized runs, so code observing
        ' the object mid-serialization sees Nothing.
        If String.IsNullOrWhiteSpace(m_Engine) Then
            m_Engine = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_TurboType) Then
            m_TurboType = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_FuelUsed) Then
            m_FuelUsed = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_TransmissionType) Then
            m_TransmissionType = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_AirConditioning) Then
            m_AirConditioning = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_BrakeCode) Then
            m_BrakeCode = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_Restraint) Then
            m_Restraint = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_EquipmentCode) Then
            m_EquipmentCode = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_WheelBase) Then
            m_WheelBase = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_NetWeight) Then
            m_NetWeight = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_MilesTable) Then
            m_MilesTable = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_FactorySRP) Then
            m_FactorySRP = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_FinanceValue) Then
            m_FinanceValue = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_WholesaleValue) Then
            m_WholesaleValue = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_RetailValue) Then
            m_RetailValue = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_FinanceValueB) Then
            m_FinanceValueB = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_WholesaleValueB) Then
            m_WholesaleValueB = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_RetailValueB) Then
            m_RetailValueB = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_SystemControlNumber) Then
            m_SystemControlNumber = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_RearAxleModel) Then
            m_RearAxleModel = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_RearAxleManufacturer) Then
            m_RearAxleManufacturer = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_TransmissionManufacturer) Then
            m_TransmissionManufacturer = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_FrontAxleModel) Then
            m_FrontAxleModel = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_FrontAxleManufacturer) Then
            m_FrontAxleManufacturer = Nothing
        End If

        ' EngineManufacturer and the five fields before it may already be Nothing from
        ' construction. IsNullOrWhiteSpace accepts Nothing, so assigning Nothing again changes
        ' nothing for them.
        If String.IsNullOrWhiteSpace(m_EngineManufacturer) Then
            m_EngineManufacturer = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Runs after serialization finishes and puts String.Empty into every string field that is
    ''' Nothing, so callers again see non-null strings. Whitespace-only text does not come back: "
    ''' " was left out of the output and ends as String.Empty here. These assignments write the
    ''' fields directly rather than through SetFieldValue.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        ' The six fields declared without an initializer also become String.Empty here, even if
        ' they were Nothing before serialization began.
        If IsNothing(m_Manufacturer) Then
            m_Manufacturer = String.Empty
        End If

        If IsNothing(m_ModelNumber) Then
            m_ModelNumber = String.Empty
        End If

        If IsNothing(m_Make) Then
            m_Make = String.Empty
        End If

        If IsNothing(m_Model) Then
            m_Model = String.Empty
        End If

        If IsNothing(m_Description) Then
            m_Description = String.Empty
        End If

        If IsNothing(m_ModelTrimCode) Then
            m_ModelTrimCode = String.Empty
        End If

        If IsNothing(m_StyleCode) Then
            m_StyleCode = String.Empty
        End If

        If IsNothing(m_DriveTrain) Then
            m_DriveTrain = String.Empty
        End If

        If IsNothing(m_CabDesignation) Then
            m_CabDesignation = String.Empty
        End If

        If IsNothing(m_WheelPower) Then
            m_WheelPower = String.Empty
        End If

        If IsNothing(m_VehicleType) Then
            m_VehicleType = String.Empty
        End If

        If IsNothing(m_BedCode) Then
            m_BedCode = String.Empty
        End If

        If IsNothing(m_TopCode) Then
            m_TopCode = String.Empty
        End If

        If IsNothing(m_Engine) Then
            m_Engine = String.Empty
        End If

        If IsNothing(m_TurboType) Then
            m_TurboType = String.Empty
        End If

        If IsNothing(m_FuelUsed) Then
            m_FuelUsed = String.Empty
        End If

        If IsNothing(m_TransmissionType) Then
            m_TransmissionType = String.Empty
        End If

        If IsNothing(m_AirConditioning) Then
            m_AirConditioning = String.Empty
        End If

        If IsNothing(m_BrakeCode) Then
            m_BrakeCode = String.Empty
        End If

        If IsNothing(m_Restraint) Then
            m_Restraint = String.Empty
        End If

        If IsNothing(m_EquipmentCode) Then
            m_EquipmentCode = String.Empty
        End If

        If IsNothing(m_WheelBase) Then
            m_WheelBase = String.Empty
        End If

        If IsNothing(m_NetWeight) Then
            m_NetWeight = String.Empty
        End If

        If IsNothing(m_MilesTable) Then
            m_MilesTable = String.Empty
        End If

        If IsNothing(m_FactorySRP) Then
            m_FactorySRP = String.Empty
        End If

        If IsNothing(m_FinanceValue) Then
            m_FinanceValue = String.Empty
        End If

        If IsNothing(m_WholesaleValue) Then
            m_WholesaleValue = String.Empty
        End If

        If IsNothing(m_RetailValue) Then
            m_RetailValue = String.Empty
        End If

        If IsNothing(m_FinanceValueB) Then
            m_FinanceValueB = String.Empty
        End If

        If IsNothing(m_WholesaleValueB) Then
            m_WholesaleValueB = String.Empty
        End If

        If IsNothing(m_RetailValueB) Then
            m_RetailValueB = String.Empty
        End If

        If IsNothing(m_SystemControlNumber) Then
            m_SystemControlNumber = String.Empty
        End If

        If IsNothing(m_RearAxleModel) Then
            m_RearAxleModel = String.Empty
        End If

        If IsNothing(m_RearAxleManufacturer) Then
            m_RearAxleManufacturer = String.Empty
        End If

        If IsNothing(m_TransmissionManufacturer) Then
            m_TransmissionManufacturer = String.Empty
        End If

        If IsNothing(m_FrontAxleModel) Then
            m_FrontAxleModel = String.Empty
        End If

        If IsNothing(m_FrontAxleManufacturer) Then
            m_FrontAxleManufacturer = String.Empty
        End If

        If IsNothing(m_EngineManufacturer) Then
            m_EngineManufacturer = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Runs after the data contract serializer fills the object. That serializer does not run
    ''' constructors or field initializers, so any string member absent from the input, including
    ''' those OnSerializing left out, would stay Nothing, and each one is set to String.Empty here.
    ''' Numeric members that are absent stay 0, and the id stays Nothing until its getter creates
    ''' one.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        ' The set of fields here must match OnSerializing. A blank string left out on the way out
        ' is restored only if it is listed in this method.
        If IsNothing(m_Manufacturer) Then
            m_Manufacturer = String.Empty
        End If

        If IsNothing(m_ModelNumber) Then
            m_ModelNumber = String.Empty
        End If

        If IsNothing(m_Make) Then
            m_Make = String.Empty
        End If

        If IsNothing(m_Model) Then
            m_Model = String.Empty
        End If

        If IsNothing(m_Description) Then
            m_Description = String.Empty
        End If

        If IsNothing(m_ModelTrimCode) Then
            m_ModelTrimCode = String.Empty
        End If

        If IsNothing(m_StyleCode) Then
            m_StyleCode = String.Empty
        End If

        If IsNothing(m_DriveTrain) Then
            m_DriveTrain = String.Empty
        End If

        If IsNothing(m_CabDesignation) Then
            m_CabDesignation = String.Empty
        End If

        If IsNothing(m_WheelPower) Then
            m_WheelPower = String.Empty
        End If

        If IsNothing(m_VehicleType) Then
            m_VehicleType = String.Empty
        End If

        If IsNothing(m_BedCode) Then
            m_BedCode = String.Empty
        End If

        If IsNothing(m_TopCode) Then
            m_TopCode = String.Empty
        End If

        If IsNothing(m_Engine) Then
            m_Engine = String.Empty
        End If

        If IsNothing(m_TurboType) Then
            m_TurboType = String.Empty
        End If

        If IsNothing(m_FuelUsed) Then
            m_FuelUsed = String.Empty
        End If

        If IsNothing(m_TransmissionType) Then
            m_TransmissionType = String.Empty
        End If

        If IsNothing(m_AirConditioning) Then
            m_AirConditioning = String.Empty
        End If

        If IsNothing(m_BrakeCode) Then
            m_BrakeCode = String.Empty
        End If

        If IsNothing(m_Restraint) Then
            m_Restraint = String.Empty
        End If

        If IsNothing(m_EquipmentCode) Then
            m_EquipmentCode = String.Empty
        End If

        If IsNothing(m_WheelBase) Then
            m_WheelBase = String.Empty
        End If

        If IsNothing(m_NetWeight) Then
            m_NetWeight = String.Empty
        End If

        If IsNothing(m_MilesTable) Then
            m_MilesTable = String.Empty
        End If

        If IsNothing(m_FactorySRP) Then
            m_FactorySRP = String.Empty
        End If

        If IsNothing(m_FinanceValue) Then
            m_FinanceValue = String.Empty
        End If

        If IsNothing(m_WholesaleValue) Then
            m_WholesaleValue = String.Empty
        End If

        If IsNothing(m_RetailValue) Then
            m_RetailValue = String.Empty
        End If

        If IsNothing(m_FinanceValueB) Then
            m_FinanceValueB = String.Empty
        End If

        If IsNothing(m_WholesaleValueB) Then
            m_WholesaleValueB = String.Empty
        End If

        If IsNothing(m_RetailValueB) Then
            m_RetailValueB = String.Empty
        End If

        If IsNothing(m_SystemControlNumber) Then
            m_SystemControlNumber = String.Empty
        End If

        If IsNothing(m_RearAxleModel) Then
            m_RearAxleModel = String.Empty
        End If

        If IsNothing(m_RearAxleManufacturer) Then
            m_RearAxleManufacturer = String.Empty
        End If

        If IsNothing(m_TransmissionManufacturer) Then
            m_TransmissionManufacturer = String.Empty
        End If

        If IsNothing(m_FrontAxleModel) Then
            m_FrontAxleModel = String.Empty
        End If

        If IsNothing(m_FrontAxleManufacturer) Then
            m_FrontAxleManufacturer = String.Empty
        End If

        ' Covering EngineManufacturer matters for the converters. ConvertToGeneric tests its
        ' length to pick the engine mapping, and after this step it is String.Empty rather than
        ' Nothing whenever the input omitted it.
        If IsNothing(m_EngineManufacturer) Then
            m_EngineManufacturer = String.Empty
        End If

    End Sub

#End Region


End Class
End Namespace
