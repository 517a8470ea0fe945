' Maps one flood-basement record of a policy location to a database row and to a data-contract
' payload, with each field carrying both a column binding and a serialized name. The class-level
' attributes name the connection and table and declare the three key columns, while each field's
' DataField attribute supplies its column. Every public property reads its protected field
' directly and sends writes through the inherited SetFieldValue, passing the field, the new value,
' a member name and True. The object holds no logic of its own beyond this mapping.
Imports Diamond.Common.Objects
Imports System.Data
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
    ''' <summary>
    ''' DataContract with an explicit namespace fixes the XML namespace of the serialized type, so
    ''' changing it breaks payloads already exchanged with other parties.
    ''' </summary>
    <Serializable(), Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "FloodBasement")>
    <DataTable("Connection_Company", "FloodBasement", "", New String() {"policy_id", "policyimage_num", "location_num"})>
    Public Class FloodBasement
        Inherits InsPolicyObject
        Implements IStatusCode


#Region "FloodBasement Property Declarations"
        ''' <summary>
        ''' Of the three key columns, only location_num has a field here, and it is typed IdValue
        ''' rather than Integer.
        ''' </summary>
        <Runtime.Serialization.DataMember([Name]:="LocationNum", EmitDefaultValue:=False), DataField("location_num")>
        Protected m_LocationNum As IdValue

        ''' <summary>
        ''' The yes/no fields are stored as Integer ids, not Boolean, so they can hold any integer
        ''' value the source column holds.
        ''' </summary>
        <Runtime.Serialization.DataMember([Name]:="MachineryYesNoId", EmitDefaultValue:=False), DataField("machinery_yesno_id")>
        Protected m_MachineryYesNoId As Integer

        <Runtime.Serialization.DataMember([Name]:="EquipmentValueCodeTypeId", EmitDefaultValue:=False), DataField("equipment_valuecodetype_id")>
        Protected m_EquipmentValueCodeTypeId As Integer

        ''' <summary>
        ''' With EmitDefaultValue False, a value of 0 is left out of the serialized output, and on
        ''' reading it comes back as 0 because that is the Decimal default. An omitted value and an
        ''' explicit zero therefore look the same to a consumer.
        ''' </summary>
        <Runtime.Serialization.DataMember([Name]:="EquipmentValue", EmitDefaultValue:=False), DataField("equipment_value")>
        Protected m_EquipmentValue As Decimal

        ''' <summary>
        ''' The serialized name ends in "ID" while the column is appliances_yesno_id. Member,
        ''' serialized and column names are set separately, so renaming one does not rename the
        ''' others.
        ''' </summary>
        <Runtime.Serialization.DataMember([Name]:="ApplianceYesNoID", EmitDefaultValue:=False), DataField("appliances_yesno_id")>
        Protected m_ApplianceYesNoID As Integer

        <Runtime.Serialization.DataMember([Name]:="ApplianceValueCodeTypeId", EmitDefaultValue:=False), DataField("appliance_valuecodetype_id")>
        Protected m_ApplianceValueCodeTypeId As Integer

        <Runtime.Serialization.DataMember([Name]:="ApplianceValue", EmitDefaultValue:=False), DataField("appliance_value")>
        Protected m_ApplianceValue As Decimal

        ''' <summary>
        ''' Every Has flag is omitted from the payload when False and is written only when True. For
        ''' example, a record with HasBoiler False and HasFurnace True serializes only HasFurnace.
        ''' </summary>
        <Runtime.Serialization.DataMember([Name]:="HasBoiler", EmitDefaultValue:=False), DataField("has_boiler")>
        Protected m_HasBoiler As Boolean

        <Runtime.Serialization.DataMember([Name]:="HasCompressor", EmitDefaultValue:=False), DataField("has_compressor")>
        Protected m_HasCompressor As Boolean

        <Runtime.Serialization.DataMember([Name]:="HasGenerator", EmitDefaultValue:=False), DataField("has_generator")>
        Protected m_HasGenerator As Boolean

        <Runtime.Serialization.DataMember([Name]:="HasOilTank", EmitDefaultValue:=False), DataField("has_oil_tank")>
        Protected m_HasOilTank As Boolean

        <Runtime.Serialization.DataMember([Name]:="HasWaterTank", EmitDefaultValue:=False), DataField("has_water_tank")>
        Protected m_HasWaterTank As Boolean

        <Runtime.Serialization.DataMember([Name]:="HasWellWaterTank", EmitDefaultValue:=False), DataField("has_well_water_tank")>
        Protected m_HasWellWaterTank As Boolean

        <Runtime.Serialization.DataMember([Name]:="HasWaterFilter", EmitDefaultValue:=False), DataField("has_water_filter")>
        Protected m_HasWaterFilter As Boolean

        <Runtime.Serialization.DataMember([Name]:="HasFurnace", EmitDefaultValue:=False), DataField("has_furnace")>
        Protected m_HasFurnace As Boolean

        <Runtime.Serialization.DataMember([Name]:="HasHeatPump", EmitDefaultValue:=False), DataField("has_heat_pump")>
        Protected m_HasHeatPump As Boolean

        <Runtime.Serialization.DataMember([Name]:="HasCistern", EmitDefaultValue:=False), DataField("has_cistern")>
        Protected m_HasCistern As Boolean

        <Runtime.Serialization.DataMember([Name]:="HasFuelTank", EmitDefaultValue:=False), DataField("has_fuel_tank")>
        Protected m_HasFuelTank As Boolean

        <Runtime.Serialization.DataMember([Name]:="HasAirConditioner", EmitDefaultValue:=False), DataField("has_air_conditioner")>
        Protected m_HasAirConditioner As Boolean

        <Runtime.Serialization.DataMember([Name]:="HasHotWaterHeater", EmitDefaultValue:=False), DataField("has_hot_water_heater")>
        Protected m_HasHotWaterHeater As Boolean

        ''' <summary>
        ''' Holds the value exposed through the StatusCode property. Its serialized name and column
        ''' use "Detail" wording that the property name does not.
        ''' </summary>
        <Runtime.Serialization.DataMember([Name]:="DetailStatusCode", EmitDefaultValue:=False), DataField("detailstatuscode_id")>
        Protected m_DetailStatusCode As Integer

#End Region

        ''' <summary>
        ''' Each property getter returns its field as is. Each setter hands the change to
        ''' SetFieldValue instead of assigning the field, so code that writes the protected field
        ''' directly skips that call.
        ''' </summary>
        Public Property LocationNum() As IdValue
            Get
                Return m_LocationNum
            End Get
            Set(value As IdValue)
                ' The string passed here matches the DataMember name, so it identifies the member
                ' in the same terms as its serialized form.
                Me.SetFieldValue(Of IdValue)(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        Public Property MachineryYesNoId() As Integer
            Get
                Return m_MachineryYesNoId
            End Get
            Set(value As Integer)
                ' The same call pattern is used for Integer, Decimal, Boolean and IdValue members,
                ' with the type argument matching the field's declared type.
                Me.SetFieldValue(Of Integer)(m_MachineryYesNoId, value, "MachineryYesNoId", True)
            End Set
        End Property

        Public Property EquipmentValueCodeTypeId() As Integer
            Get
                Return m_EquipmentValueCodeTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_EquipmentValueCodeTypeId, value, "EquipmentValueCodeTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Decimal avoids binary floating-point rounding, so a stored value such as 12500.10 reads
        ''' back exactly.
        ''' </summary>
        Public Property EquipmentValue() As Decimal
            Get
                Return m_EquipmentValue
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_EquipmentValue, value, "EquipmentValue", True)
            End Set
        End Property

        Public Property ApplianceYesNoID() As Integer
            Get
                Return m_ApplianceYesNoID
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ApplianceYesNoID, value, "ApplianceYesNoID", True)
            End Set
        End Property

        Public Property ApplianceValueCodeTypeId() As Integer
            Get
                Return m_ApplianceValueCodeTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ApplianceValueCodeTypeId, value, "ApplianceValueCodeTypeId", True)
            End Set
        End Property

        Public Property ApplianceValue() As Decimal
            Get
                Return m_ApplianceValue
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_ApplianceValue, value, "ApplianceValue", True)
            End Set
        End Property

        ''' <summary>
        ''' The Boolean flags from here on are independent of one another and of the yes/no ids
        ''' above. The class does not check, for example, HasBoiler against MachineryYesNoId.
        ''' </summary>
        Public Property HasBoiler() As Boolean
            Get
                Return m_HasBoiler
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_HasBoiler, value, "HasBoiler", True)
            End Set
        End Property

        Public Property HasCompressor() As Boolean
            Get
                Return m_HasCompressor
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_HasCompressor, value, "HasCompressor", True)
            End Set
        End Property

        Public Property HasGenerator() As Boolean
            Get
                Return m_HasGenerator
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_HasGenerator, value, "HasGenerator", True)
            End Set
        End Property

        Public Property HasOilTank() As Boolean
            Get
                Return m_HasOilTank
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_HasOilTank, value, "HasOilTank", True)
            End Set
        End Property

        Public Property HasWaterTank() As Boolean
            Get
                Return m_HasWaterTank
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_HasWaterTank, value, "HasWaterTank", True)
            End Set
        End Property

        Public Property HasWellWaterTank() As Boolean
            Get
                Return m_HasWellWaterTank
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_HasWellWaterTank, value, "HasWellWaterTank", True)
            End Set
        End Property

        Public Property HasWaterFilter() As Boolean
            Get
                Return m_HasWaterFilter
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_HasWaterFilter, value, "HasWaterFilter", True)
            End Set
        End Property

        Public Property HasFurnace() As Boolean
            Get
                Return m_HasFurnace
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_HasFurnace, value, "HasFurnace", True)
            End Set
        End Property

        Public Property HasHeatPump() As Boolean
            Get
                Return m_HasHeatPump
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_HasHeatPump, value, "HasHeatPump", True)
            End Set
        End Property

        Public Property HasCistern() As Boolean
            Get
                Return m_HasCistern
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_HasCistern, value, "HasCistern", True)
            End Set
        End Property

        Public Property HasFuelTank() As Boolean
            Get
                Return m_HasFuelTank
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_HasFuelTank, value, "HasFuelTank", True)
            End Set
        End Property

        Public Property HasAirConditioner() As Boolean
            Get
                Return m_HasAirConditioner
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_HasAirConditioner, value, "HasAirConditioner", True)
            End Set
        End Property

        Public Property HasHotWaterHeater() As Boolean
            Get
                Return m_HasHotWaterHeater
            End Get
            Set(value As Boolean)
                ' The last flag follows the same get/set pattern as the others, so a new flag
                ' needs a field with both attributes plus a property that passes its own name to
                ' SetFieldValue.
                Me.SetFieldValue(Of Boolean)(m_HasHotWaterHeater, value, "HasHotWaterHeater", True)
            End Set
        End Property

        ''' <summary>
        ''' Implements IStatusCode, so code that works through that interface reads and writes this
        ''' record's status without knowing the concrete type.
        ''' </summary>
        Public Property StatusCode() As Integer Implements IStatusCode.StatusCode
            Get
                Return m_DetailStatusCode
            End Get
            Set(value As Integer)
                ' Passes "DetailStatusCode" rather than "StatusCode" as the member name, so the
                ' name given with the change is the field's serialized name, not the interface
                ' property's name.
                Me.SetFieldValue(Of Integer)(m_DetailStatusCode, value, "DetailStatusCode", True)
            End Set
        End Property

    End Class


End Namespace
