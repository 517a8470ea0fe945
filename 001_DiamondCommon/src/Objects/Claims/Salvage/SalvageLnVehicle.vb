' Holds one salvaged-vehicle record as a serializable data object. Scalar fields map to columns
' through DataField and to wire names through DataMember, while two ClaimEntity members and a
' collection of SalvageAuction objects are carried only as DataMember fields. Reference-typed
' properties create an empty instance on first read, so their getters do not return Nothing; that
' read also makes the member non-Nothing, so it is then written when the object is serialized. The
' three fields named in the DataTable attribute are assigned directly, while the other scalar
' setters and the two ClaimEntity setters go through the inherited SetFieldValue.
' VehicleConditionDscr is the only string and the only field the serialization hooks touch.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace Objects.Claims.Salvage
        
    <Serializable()> _
    <DataContract(Name := "SalvageLnVehicle", Namespace := "http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "SalvageLnVehicle", "", "claimlnmaster_id", "claimlnimage_num", "claimlnvehicle_num")> _
    Partial Public Class SalvageLnVehicle
         Inherits InsObject


#Region " Variables "


        ''' <summary>
        ''' claimlnmaster_id
        ''' </summary>
        <DataField("claimlnmaster_id")> _
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
        Protected m_ClaimLnMasterId As IdValue

        ''' <summary>
        ''' claimlnimage_num
        ''' </summary>
        <DataField("claimlnimage_num")> _
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLnImageNum As Integer = Nothing

        ''' <summary>
        ''' claimlnvehicle_num
        ''' </summary>
        <DataField("claimlnvehicle_num")> _
        <DataMember(Name:="ClaimLnVehicleNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLnVehicleNum As Integer = Nothing

        ''' <summary>
        ''' odometer_reading
        ''' </summary>
        <DataField("odometer_reading")> _
        <DataMember(Name:="OdometerReading", EmitDefaultValue:=False)> _
        Protected m_OdometerReading As Integer = Nothing

        ''' <summary>
        ''' odometerreadingtype_id
        ''' </summary>
        <DataField("odometerreadingtype_id")> _
        <DataMember(Name:="OdometerReadingTypeId", EmitDefaultValue:=False)> _
        Protected m_OdometerReadingTypeId As Byte = Nothing

        ''' <summary>
        ''' actual_cash_value
        ''' </summary>
        <DataField("actual_cash_value")> _
        <DataMember(Name:="ActualCashValue", EmitDefaultValue:=False)> _
        Protected m_ActualCashValue As Decimal = Nothing

        ''' <summary>
        ''' repair_cost
        ''' </summary>
        <DataField("repair_cost")> _
        <DataMember(Name:="RepairCost", EmitDefaultValue:=False)> _
        Protected m_RepairCost As Decimal = Nothing

        ''' <summary>
        ''' vehicle_starts_indicator
        ''' </summary>
        <DataField("vehicle_starts_indicator")> _
        <DataMember(Name:="VehicleStartsIndicator", EmitDefaultValue:=False)> _
        Protected m_VehicleStartsIndicator As Boolean = Nothing

        ''' <summary>
        ''' vehicle_condition_dscr
        ''' </summary>
        <DataField("vehicle_condition_dscr")> _
        <DataMember(Name:="VehicleConditionDscr", EmitDefaultValue:=False)> _
        Protected m_VehicleConditionDscr As String

        ''' <summary>
        ''' vehicle_keys_available_indicator
        ''' </summary>
        <DataField("vehicle_keys_available_indicator")> _
        <DataMember(Name:="VehicleKeysAvailableIndicator", EmitDefaultValue:=False)> _
        Protected m_VehicleKeysAvailableIndicator As Boolean = Nothing

        ''' <summary>
        ''' in_salvage_indicator
        ''' </summary>
        <DataField("in_salvage_indicator")> _
        <DataMember(Name:="InSalvageIndicator", EmitDefaultValue:=False)> _
        Protected m_InSalvageIndicator As Boolean = Nothing

        ''' <summary>
        ''' recovery_date
        ''' </summary>
        <DataField("recovery_date")> _
        <DataMember(Name:="RecoveryDate", EmitDefaultValue:=False)> _
        Protected m_RecoveryDate As InsDateTime

        ''' <summary>
        ''' Has no DataField attribute, unlike the column-backed fields above, so this member has a
        ''' wire name but no column name of its own. It is Private rather than Protected, so derived
        ''' classes reach it only through the property.
        ''' </summary>
        <DataMember(Name:="SalvageYardContactName", EmitDefaultValue:=False)> _
        Private m_SalvageYardContactName As ClaimEntity

        ''' <summary>
        ''' Same shape as the contact-name member: DataMember only, Private, and created lazily by
        ''' its property.
        ''' </summary>
        <DataMember(Name:="SalvagePoolInformation", EmitDefaultValue:=False)> _
        Private m_SalvagePoolInformation As ClaimEntity

#End Region


#Region " Properties "


        ''' <summary>
        ''' claimlnmaster_id
        ''' </summary>   
        Public Property ClaimLnMasterId() As IdValue
            Get
                ' Creates an empty IdValue on first read, so callers can use ClaimLnMasterId
                ' without a Nothing check; setting it to Nothing only defers that creation until
                ' the next read.
                If m_ClaimLnMasterId Is Nothing Then m_ClaimLnMasterId = New IdValue()
                Return m_ClaimLnMasterId
            End Get
            Set(Value As IdValue)
                ' Assigned directly, bypassing SetFieldValue, as are the two key numbers below.
                m_ClaimLnMasterId = Value
            End Set
        End Property

        ''' <summary>
        ''' claimlnimage_num
        ''' </summary>
        Public Property ClaimLnImageNum() As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(Value As Integer)
                m_ClaimLnImageNum = Value
            End Set
        End Property

        ''' <summary>
        ''' claimlnvehicle_num
        ''' </summary>
        Public Property ClaimLnVehicleNum() As Integer
            Get
                Return m_ClaimLnVehicleNum
            End Get
            Set(Value As Integer)
                m_ClaimLnVehicleNum = Value
            End Set
        End Property

        ''' <summary>
        ''' odometer_reading
        ''' </summary>
        Public Property OdometerReading() As Integer
            Get
                Return m_OdometerReading
            End Get
            Set(Value As Integer)
                ' An unset number reads 0, since Nothing on a value type is 0, and 0 is omitted
                ' under EmitDefaultValue:=False, so a reading of exactly 0 and an unset reading
                ' look the same in the stream.
                SetFieldValue(m_OdometerReading, value, "OdometerReading", True)
            End Set
        End Property

        ''' <summary>
        ''' odometerreadingtype_id
        ''' </summary>
        Public Property OdometerReadingTypeId() As Byte
            Get
                Return m_OdometerReadingTypeId
            End Get
            Set(Value As Byte)
                SetFieldValue(m_OdometerReadingTypeId, value, "OdometerReadingTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' actual_cash_value
        ''' </summary>
        Public Property ActualCashValue() As Decimal
            Get
                Return m_ActualCashValue
            End Get
            Set(Value As Decimal)
                ' Decimal = Nothing is 0D, so a zero actual cash value is not written and reads
                ' back as 0D.
                SetFieldValue(m_ActualCashValue, value, "ActualCashValue", True)
            End Set
        End Property

        ''' <summary>
        ''' repair_cost
        ''' </summary>
        Public Property RepairCost() As Decimal
            Get
                Return m_RepairCost
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_RepairCost, value, "RepairCost", True)
            End Set
        End Property

        ''' <summary>
        ''' vehicle_starts_indicator
        ''' </summary>
        Public Property VehicleStartsIndicator() As Boolean
            Get
                ' False is both the initial value and the Boolean default, so the data contract
                ' serializer emits these indicators only when they are True.
                Return m_VehicleStartsIndicator
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_VehicleStartsIndicator, value, "VehicleStartsIndicator", True)
            End Set
        End Property

        ''' <summary>
        ''' vehicle_condition_dscr
        ''' </summary>
        Public Property VehicleConditionDscr() As String
            Get
                ' Has no initializer, so a fresh object returns Nothing here until a value is set;
                ' after a serialize pass or a deserialize it is String.Empty if it was blank or
                ' absent.
                Return m_VehicleConditionDscr
            End Get
            Set(Value As String)
                SetFieldValue(m_VehicleConditionDscr, value, "VehicleConditionDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' vehicle_keys_available_indicator
        ''' </summary>
        Public Property VehicleKeysAvailableIndicator() As Boolean
            Get
                Return m_VehicleKeysAvailableIndicator
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_VehicleKeysAvailableIndicator, value, "VehicleKeysAvailableIndicator", True)
            End Set
        End Property

        ''' <summary>
        ''' in_salvage_indicator
        ''' </summary>
        Public Property InSalvageIndicator() As Boolean
            Get
                Return m_InSalvageIndicator
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_InSalvageIndicator, value, "InSalvageIndicator", True)
            End Set
        End Property

        ''' <summary>
        ''' recovery_date
        ''' </summary>
        Public Property RecoveryDate() As InsDateTime
            Get
                ' Returns the field unchanged, with none of the lazy creation done by the
                ' reference-typed properties in this class.
                Return m_RecoveryDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_RecoveryDate, value, "RecoveryDate", True)
            End Set
        End Property

        Public Property SalvageYardContactName() As ClaimEntity
            Get
                If m_SalvageYardContactName Is Nothing Then m_SalvageYardContactName = New ClaimEntity
                Return m_SalvageYardContactName
            End Get
            Set(value As ClaimEntity)
                ' These two entity setters are the only calls in this class that pass False as the
                ' last SetFieldValue argument; the scalar setters pass True.
                SetFieldValue(m_SalvageYardContactName, value, "SalvageYardContactName", False)
            End Set
        End Property

        Public Property SalvagePoolInformation() As ClaimEntity
            Get
                If m_SalvagePoolInformation Is Nothing Then m_SalvagePoolInformation = New ClaimEntity
                Return m_SalvagePoolInformation
            End Get
            Set(value As ClaimEntity)
                SetFieldValue(m_SalvagePoolInformation, value, "SalvagePoolInformation", False)
            End Set
        End Property

        ''' <summary>
        ''' Declared inside the property region with no DataField, so the auctions travel only as a
        ''' DataMember collection.
        ''' </summary>
        <DataMember(Name:="SalvageAuctions", EmitDefaultValue:=False)>
        Protected m_SalvageAuctions As InsCollection(Of SalvageAuction)
        Public Property SalvageAuctions() As InsCollection(Of SalvageAuction)
            Get
                ' Recreates an empty collection whenever the field is Nothing, including after the
                ' setter has been given Nothing.
                If m_SalvageAuctions Is Nothing Then m_SalvageAuctions = New InsCollection(Of SalvageAuction)
                Return m_SalvageAuctions
            End Get
            Set(Value As InsCollection(Of SalvageAuction))
                ' Replaces the whole collection reference directly, without SetFieldValue, so the
                ' caller's instance becomes the one this object holds.
                m_SalvageAuctions = Value
            End Set
        End Property

#End Region

#Region " Serialization Hooks - Do Not Remove "

        ''' <summary>
        ''' An empty or whitespace VehicleConditionDscr becomes Nothing so EmitDefaultValue:=False
        ''' leaves it out; for example, "  " writes no VehicleConditionDscr element.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_VehicleConditionDscr) Then m_VehicleConditionDscr = Nothing

        End Sub

        ''' <summary>
        ''' Puts String.Empty back after writing, so a value that was Nothing before serialization,
        ''' as on a fresh object, comes out as String.Empty.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_VehicleConditionDscr Is Nothing Then m_VehicleConditionDscr = String.Empty

        End Sub

        ''' <summary>
        ''' Field initializers are skipped on read, and this field has none anyway, so an absent
        ''' element would leave Nothing; this step makes a deserialized object return String.Empty.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_VehicleConditionDscr Is Nothing Then m_VehicleConditionDscr = String.Empty

        End Sub

#End Region


    End Class

End Namespace
