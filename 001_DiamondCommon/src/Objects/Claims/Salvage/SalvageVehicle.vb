' Holds salvage details for a claim record, identified by a claim control id plus vehicle and
' aircraft numbers. The details are odometer data, cash value and repair cost, condition flags,
' recovery date, two ClaimEntity contacts and a collection of auctions. Scalar fields are bound to
' columns by DataField. The two entities and the auction collection carry only DataMember, and
' their getters create an empty instance on first read. Most setters go through SetFieldValue, but
' ClaimControlId, ClaimControlVehicleNum and SalvageAuctions assign their fields directly. The
' serialization callbacks handle only the condition description: blank becomes Nothing before
' writing and String.Empty afterwards.
Option Strict On
Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine.Common.Attributes
Imports Ralrolor.RuleEngine.Common.Models
Imports System.ServiceModel
Imports System.Web.Services
Imports Newtonsoft.Json
Imports Diamond.Common.Attributes


Namespace Objects.Claims.Salvage
    <Serializable(), DataContract(Name:="SalvageVehicle", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "SalvageVehicle", "", "claimcontrol_id", "claimcontrolvehicle_num", "claimcontrolaircraft_num")>
    Partial Public Class SalvageVehicle
        Inherits InsObject
#Region " Column Mappings "

        ''' <summary>
        ''' These three identifier fields use the three column names listed after the table name in
        ''' the DataTable attribute. With EmitDefaultValue:=False, an id of zero is left out of the
        ''' serialized form.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False), DataField("claimcontrol_id")> _
        Protected m_ClaimControlId As Integer

        <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False), DataField("claimcontrolvehicle_num")> _
        Protected m_ClaimControlVehicleNum As Integer

        <DataMember(Name:="ClaimControlAircraftNum", EmitDefaultValue:=False), DataField("claimcontrolaircraft_num")>
        Protected m_ClaimControlAircraftNum As Integer

        <DataMember(Name:="OdometerReading", EmitDefaultValue:=False), DataField("odometer_reading")> _
        Protected m_OdometerReading As Integer

        ''' <summary>
        ''' Because the field is a Byte, type ids range from 0 to 255, and an id of 0 is omitted
        ''' when serialized.
        ''' </summary>
        <DataMember(Name:="OdometerReadingTypeId", EmitDefaultValue:=False), DataField("odometerreadingtype_id")> _
        Protected m_OdometerReadingTypeId As Byte

        ''' <summary>
        ''' These are Decimal amounts. A value of exactly 0 counts as the default, so it is omitted
        ''' on write and reads back as 0.
        ''' </summary>
        <DataMember(Name:="ActualCashValue", EmitDefaultValue:=False), DataField("actual_cash_value")> _
        Protected m_ActualCashValue As Decimal

        <DataMember(Name:="RepairCost", EmitDefaultValue:=False), DataField("repair_cost")> _
        Protected m_RepairCost As Decimal

        ''' <summary>
        ''' For the three Boolean indicators, False is the default. Only True values appear in the
        ''' serialized output, and an absent member reads back as False.
        ''' </summary>
        <DataMember(Name:="VehicleStartsIndicator", EmitDefaultValue:=False), DataField("vehicle_starts_indicator")> _
        Protected m_VehicleStartsIndicator As Boolean

        <DataMember(Name:="VehicleConditionDscr", EmitDefaultValue:=False), DataField("vehicle_condition_dscr")> _
        Protected m_VehicleConditionDscr As String

        <DataMember(Name:="VehicleKeysAvailableIndicator", EmitDefaultValue:=False), DataField("vehicle_keys_available_indicator")> _
        Protected m_VehicleKeysAvailableIndicator As Boolean

        <DataMember(Name:="InSalvageIndicator", EmitDefaultValue:=False), DataField("in_salvage_indicator")> _
        Protected m_InSalvageIndicator As Boolean

        <DataMember(Name:="RecoveryDate", EmitDefaultValue:=False), DataField("recovery_date")> _
        Protected m_RecoveryDate As InsDateTime

        ''' <summary>
        ''' Unlike the fields above, this one is Private and carries only DataMember, with no
        ''' DataField attribute.
        ''' </summary>
        <DataMember(Name:="SalvageYardContactName", EmitDefaultValue:=False)> _
        Private m_SalvageYardContactName As ClaimEntity

        <DataMember(Name:="SalvagePoolInformation", EmitDefaultValue:=False)> _
        Private m_SalvagePoolInformation As ClaimEntity

#End Region

        Public Sub New()
        End Sub

        ''' claim control iD
        '''<attribute>Ralrolor.RuleEngine.Common.Attributes.Calculated</attribute>
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                ' This setter assigns the field directly instead of calling SetFieldValue, so
                ' nothing SetFieldValue does on assignment happens for this id or for
                ' ClaimControlVehicleNum.
                m_ClaimControlId = value
            End Set
        End Property

        ''' claim control vehicle number
        '''<attribute>Ralrolor.RuleEngine.Common.Attributes.Calculated</attribute>
        Public Property ClaimControlVehicleNum As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(value As Integer)
                m_ClaimControlVehicleNum = value
            End Set
        End Property

        ''' claim control aircraft number
        '''<attribute>Ralrolor.RuleEngine.Common.Attributes.Calculated</attribute>
        Public Property ClaimControlAircraftNum As Integer
            Get
                Return m_ClaimControlAircraftNum
            End Get
            Set(value As Integer)
                ' Unlike the other two identifiers, the aircraft number goes through
                ' SetFieldValue.
                SetFieldValue(Of Integer)(m_ClaimControlAircraftNum, value, "ClaimControlAircraftNum", True)
            End Set
        End Property

        ''' <summary>
        ''' odometer reading 
        ''' </summary>
        Public Property OdometerReading As Integer
            Get
                Return m_OdometerReading
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_OdometerReading, value, "OdometerReading", True)
            End Set
        End Property


        ''' <summary>
        ''' odometer reading type id
        ''' </summary>
        Public Property OdometerReadingTypeId As Byte
            Get
                Return m_OdometerReadingTypeId
            End Get
            Set(value As Byte)
                SetFieldValue(Of Byte)(m_OdometerReadingTypeId, value, "OdometerReadingTypeId", True)
            End Set
        End Property


        ''' <summary>
        ''' actual cash value
        ''' </summary>
        Public Property ActualCashValue As Decimal
            Get
                Return m_ActualCashValue
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_ActualCashValue, value, "ActualCashValue", True)
            End Set
        End Property

        ''' <summary>
        ''' RepairCost
        ''' </summary>
        Public Property RepairCost As Decimal
            Get
                Return m_RepairCost
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_RepairCost, value, "RepairCost", True)
            End Set
        End Property

        ''' <summary>
        ''' vehicle starts indicator
        ''' </summary>
        Public Property VehicleStartsIndicator As Boolean
            Get
                Return m_VehicleStartsIndicator
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_VehicleStartsIndicator, value, "VehicleStartsIndicator", True)
            End Set
        End Property

        ''' <summary>
        ''' vehicle condition description
        ''' </summary>
        Public Property VehicleConditionDscr As String
            Get
                Return m_VehicleConditionDscr
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_VehicleConditionDscr, value, "VehicleConditionDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' vehicle keys available indicator
        ''' </summary>
        Public Property VehicleKeysAvailableIndicator As Boolean
            Get
                Return m_VehicleKeysAvailableIndicator
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_VehicleKeysAvailableIndicator, value, "VehicleKeysAvailableIndicator", True)
            End Set
        End Property

        ''' <summary>
        ''' vehicle in salvage yard indicator
        ''' </summary>
        Public Property InSalvageIndicator As Boolean
            Get
                Return m_InSalvageIndicator
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_InSalvageIndicator, value, "InSalvageIndicator", True)
            End Set
        End Property

        ''' <summary>
        ''' recovery date
        ''' </summary>
        Public Property RecoveryDate As InsDateTime
            Get
                Return m_RecoveryDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_RecoveryDate, value, "RecoveryDate", True)
            End Set
        End Property

        ''' <summary>
        ''' salvage yard contact entity
        ''' </summary>
        Public Property SalvageYardContactName As ClaimEntity
            Get
                ' The getter creates an empty ClaimEntity on first read, so it never returns
                ' Nothing. Serialization reads the field itself, so an entity that was never read
                ' stays Nothing and is omitted under EmitDefaultValue:=False.
                If m_SalvageYardContactName Is Nothing Then
                    m_SalvageYardContactName = New ClaimEntity
                End If
                Return m_SalvageYardContactName
            End Get
            Set(value As ClaimEntity)
                ' The last argument here is False, whereas the scalar setters in this class pass
                ' True.
                SetFieldValue(Of ClaimEntity)(m_SalvageYardContactName, value, "SalvageYardContactName", False)
            End Set
        End Property

        ''' <summary>
        ''' salvage pool information entity
        ''' </summary>
        Public Property SalvagePoolInformation As ClaimEntity
            Get
                ' This getter uses the same lazy creation as SalvageYardContactName: reading it
                ' always yields an instance, and an unread field stays Nothing for serialization.
                If m_SalvagePoolInformation Is Nothing Then
                    m_SalvagePoolInformation = New ClaimEntity
                End If
                Return m_SalvagePoolInformation
            End Get
            Set(value As ClaimEntity)
                SetFieldValue(Of ClaimEntity)(m_SalvagePoolInformation, value, "SalvagePoolInformation", False)
            End Set
        End Property

        ''' <summary>
        ''' This field is declared after the properties but is still a serialized member. Like the
        ''' two entities, it has no DataField.
        ''' </summary>
        <DataMember(Name:="SalvageAuctions", EmitDefaultValue:=False)>
        Protected m_SalvageAuctions As InsCollection(Of SalvageAuction)
        Public Property SalvageAuctions As InsCollection(Of SalvageAuction)
            Get
                ' Reading the property never returns Nothing. An empty collection is created and
                ' kept on the first read.
                If m_SalvageAuctions Is Nothing Then
                    m_SalvageAuctions = New InsCollection(Of SalvageAuction)()
                End If
                Return m_SalvageAuctions
            End Get
            Set(value As InsCollection(Of SalvageAuction))
                ' The setter stores the value as given, including Nothing. The next read then
                ' replaces Nothing with a new empty collection.
                m_SalvageAuctions = value
            End Set
        End Property

#Region "Serializing Subs"
        ' Used to set any member variables that cannot be serialized to default values and convert any values reference types to value type defaults
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' VehicleConditionDscr is the only string field in this class. A blank value becomes
            ' Nothing so the member is omitted on write; for example, a value of a single space is
            ' not sent.
            If String.IsNullOrWhiteSpace(m_VehicleConditionDscr) Then
                m_VehicleConditionDscr = Nothing
            End If


        End Sub

        ' Used to reset to original values after serialization
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' After writing, Nothing becomes String.Empty. The text that was dropped is not
            ' restored, so a value of one space ends up empty.
            If m_VehicleConditionDscr Is Nothing Then
                m_VehicleConditionDscr = String.Empty
            End If


        End Sub

        ' Used to clean up state after deserialization
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A description missing from the incoming data is left as Nothing by deserialization;
            ' this sets it to String.Empty.
            If m_VehicleConditionDscr Is Nothing Then
                m_VehicleConditionDscr = String.Empty
            End If


        End Sub
#End Region
    End Class
End Namespace
