' Describes a vehicle on a claim: its identity fields, external body, unit and rate data, type and
' usage ids, a stated value, and a collection of additional interests registered as a named child.
' The setters are split: some pass through the inherited SetFieldValue, others assign the field
' directly. Eight string fields are normalized by the three serialization callbacks. Blank ones
' are nulled before writing so EmitDefaultValue:=False omits them, then reset to empty strings
' after writing or reading. Any new string field that should follow this rule must be added to all
' three callbacks.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.DC
<Serializable()> _
<DataContract(Name:="DCVehicle", Namespace:="http://www.claimsplatform.example/common/objects/1.0")> _
Partial Public Class DCVehicle
    Inherits InsObject

    ''' <summary>
    ''' Num and Year are Integers with EmitDefaultValue:=False, so 0 is left out of the output and
    ''' an absent element reads back as 0.
    ''' </summary>
    <DataField("num")>
    <DataMember(Name:="Num", EmitDefaultValue:=False)>
    Protected m_Num As Integer

    Public Property Num As Integer
        Get
            Return m_Num
        End Get
        Set(value As Integer)
            SetFieldValue(m_Num, value, "Num", True)
        End Set
    End Property

    <DataField("year")>
    <DataMember(Name:="Year", EmitDefaultValue:=False)>
    Protected m_Year As Integer

    Public Property Year As Integer
        Get
            Return m_Year
        End Get
        Set(value As Integer)
            SetFieldValue(m_Year, value, "Year", True)
        End Set
    End Property

    ''' <summary>
    ''' Make, Model, VIN and Color are among the eight strings nulled when blank before serializing
    ''' and restored to empty strings afterwards.
    ''' </summary>
    <DataField("make")>
    <DataMember(Name:="Make", EmitDefaultValue:=False)>
    Protected m_Make As String

    Public Property Make As String
        Get
            Return m_Make
        End Get
        Set(value As String)
            SetFieldValue(m_Make, value, "Make", True)
        End Set
    End Property

    <DataField("model")>
    <DataMember(Name:="Model", EmitDefaultValue:=False)>
    Protected m_Model As String

    Public Property Model As String
        Get
            Return m_Model
        End Get
        Set(value As String)
            SetFieldValue(m_Model, value, "Model", True)
        End Set
    End Property

    <DataField("vin")>
    <DataMember(Name:="VIN", EmitDefaultValue:=False)>
    Protected m_VIN As String

    Public Property VIN As String
        Get
            Return m_VIN
        End Get
        Set(value As String)
            SetFieldValue(m_VIN, value, "VIN", True)
        End Set
    End Property

    <DataField("color")>
    <DataMember(Name:="Color", EmitDefaultValue:=False)>
    Protected m_Color As String

    Public Property Color As String
        Get
            Return m_Color
        End Get
        Set(value As String)
            SetFieldValue(m_Color, value, "Color", True)
        End Set
    End Property

    ''' <summary>
    ''' The DataField name here matches the property name, unlike the lowercase names on the other
    ''' fields; a False value is omitted when serialized and reads back as False.
    ''' </summary>
    <DataField("IsNonOwned")>
    <DataMember(Name:="IsNonOwned", EmitDefaultValue:=False)>
    Protected m_IsNonOwned As Boolean

    Public Property IsNonOwned As Boolean
        Get
            Return m_IsNonOwned
        End Get
        Set(value As Boolean)
            SetFieldValue(m_IsNonOwned, value, "IsNonOwned", True)
        End Set
    End Property

    <DataField("external_vehicle_body_style_dscr")>
    <DataMember(Name:="ExternalVehicleBodyStyleDscr", EmitDefaultValue:=False)>
    Protected m_ExternalVehicleBodyStyleDscr As String

    ''' <summary>
    ''' This setter and those of ExternalVehicleBodyTypeId, VehicleValue, VehicleTypeId,
    ''' VehicleUsageTypeId and ExternalPreviousLossIndicator assign the field directly instead of
    ''' calling SetFieldValue, so whatever SetFieldValue does on a change is not done for them.
    ''' </summary>
    Public Property ExternalVehicleBodyStyleDscr As String
        Get
            Return m_ExternalVehicleBodyStyleDscr
        End Get
        Set(value As String)
            m_ExternalVehicleBodyStyleDscr = value
        End Set
    End Property

    <DataField("external_vehicle_body_type_identifier")>
    <DataMember(Name:="ExternalVehicleBodyTypeId", EmitDefaultValue:=False)>
    Protected m_ExternalVehicleBodyTypeId As String

    Public Property ExternalVehicleBodyTypeId As String
        Get
            Return m_ExternalVehicleBodyTypeId
        End Get
        Set(value As String)
            m_ExternalVehicleBodyTypeId = value
        End Set
    End Property

    ''' <summary>
    ''' The DataField name is stated_amt but the serialized member is VehicleValue; a Decimal of 0
    ''' is omitted on write and reads back as 0, so a zero value and a missing one look the same
    ''' after a round trip.
    ''' </summary>
    <DataField("stated_amt")>
    <DataMember(Name:="VehicleValue", EmitDefaultValue:=False)>
    Protected m_VehicleValue As Decimal

    Public Property VehicleValue As Decimal
        Get
            Return m_VehicleValue
        End Get
        Set(value As Decimal)
            m_VehicleValue = value
        End Set
    End Property

    <DataField("vehicletype_id")>
    <DataMember(Name:="VehicleTypeId", EmitDefaultValue:=False)>
    Protected m_VehicleTypeId As Integer

    Public Property VehicleTypeId As Integer
        Get
            Return m_VehicleTypeId
        End Get
        Set(value As Integer)
            m_VehicleTypeId = value
        End Set
    End Property

    <DataField("vehicleusagetype_id")>
    <DataMember(Name:="VehicleUsageTypeId", EmitDefaultValue:=False)>
    Protected m_VehicleUsageTypeId As Integer

    Public Property VehicleUsageTypeId As Integer
        Get
            Return m_VehicleUsageTypeId
        End Get
        Set(value As Integer)
            m_VehicleUsageTypeId = value
        End Set
    End Property

    ''' <summary>
    ''' ExternalUnitId and ExternalRateAttribute go through SetFieldValue and are also among the
    ''' eight strings normalized by the callbacks.
    ''' </summary>
    <DataField("external_unit_identifier")>
    <DataMember(Name:="ExternalUnitId", EmitDefaultValue:=False)>
    Protected m_ExternalUnitId As String

    Public Property ExternalUnitId As String
        Get
            Return m_ExternalUnitId
        End Get
        Set(value As String)
            SetFieldValue(m_ExternalUnitId, value, "ExternalUnitId", True)
        End Set
    End Property

    <DataField("external_rate_attribute")>
    <DataMember(Name:="ExternalRateAttribute", EmitDefaultValue:=False)>
    Protected m_ExternalRateAttribute As String

    Public Property ExternalRateAttribute As String
        Get
            Return m_ExternalRateAttribute
        End Get
        Set(value As String)
            SetFieldValue(m_ExternalRateAttribute, value, "ExternalRateAttribute", True)
        End Set
    End Property

    ''' <summary>
    ''' The callbacks do not touch this field; as a Boolean with EmitDefaultValue:=False, a False
    ''' value is not written.
    ''' </summary>
    <DataField("external_previous_loss_indicator")>
    <DataMember(Name:="ExternalPreviousLossIndicator", EmitDefaultValue:=False)>
    Protected m_ExternalPreviousLossIndicator As Boolean

    Public Property ExternalPreviousLossIndicator As Boolean
        Get
            Return m_ExternalPreviousLossIndicator
        End Get
        Set(value As Boolean)
            m_ExternalPreviousLossIndicator = value
        End Set
    End Property


    <DataMember(Name:="AdditionalInterests", EmitDefaultValue:=False)>
    Protected m_AdditionalInterests As InsCollection(Of DCAdditionalInterest)
    Public Property AdditionalInterests As InsCollection(Of DCAdditionalInterest)
        Get
            ' Created empty on first read; until it is read or assigned the field stays Nothing,
            ' and a Nothing field is omitted from the serialized output.
            If m_AdditionalInterests Is Nothing Then
                m_AdditionalInterests = New InsCollection(Of DCAdditionalInterest)
            End If
            Return m_AdditionalInterests
        End Get
        Set(value As InsCollection(Of DCAdditionalInterest))
            SetFieldValue(m_AdditionalInterests, value, "AdditionalInterests", False)
        End Set
    End Property

    ''' <summary>
    ''' Skipped by serialization and rebuilt lazily from MyBase.Children after an instance is read
    ''' back.
    ''' </summary>
    <NonSerialized()>
    Private m_Children As Children(Of DCVehicle)
    Public Overrides ReadOnly Property Children As Children
        Get
            If m_Children Is Nothing Then
                ' Only AdditionalInterests is registered as a child here; its lambdas go through
                ' the public property, so a read through the child entry creates the collection if
                ' needed.
                m_Children = New Children(Of DCVehicle)(MyBase.Children)
                'Add parent-child relationship(s) here
                m_Children.Add(Of InsCollection(Of DCAdditionalInterest))("AdditionalInterests", Function(x) x.AdditionalInterests, Sub(x, y) x.AdditionalInterests = y)
            End If
            Return m_Children
        End Get
    End Property

    ''' <summary>
    ''' Each of the eight string fields that is Nothing, empty or whitespace-only becomes Nothing so
    ''' it is omitted. For example, a Color of "  " and a VIN of "" produce no Color or VIN element,
    ''' while a Model of "X" is written unchanged.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_Make) Then Me.m_Make = Nothing
        If String.IsNullOrWhiteSpace(Me.m_Model) Then Me.m_Model = Nothing
        If String.IsNullOrWhiteSpace(Me.m_VIN) Then Me.m_VIN = Nothing
        If String.IsNullOrWhiteSpace(Me.m_Color) Then Me.m_Color = Nothing
        If String.IsNullOrWhiteSpace(Me.m_ExternalVehicleBodyStyleDscr) Then Me.m_ExternalVehicleBodyStyleDscr = Nothing
        If String.IsNullOrWhiteSpace(Me.m_ExternalVehicleBodyTypeId) Then Me.m_ExternalVehicleBodyTypeId = Nothing
        If String.IsNullOrWhiteSpace(Me.m_ExternalUnitId) Then Me.m_ExternalUnitId = Nothing
        If String.IsNullOrWhiteSpace(Me.m_ExternalRateAttribute) Then Me.m_ExternalRateAttribute = Nothing
    End Sub

    ''' <summary>
    ''' Runs after the write and puts empty strings back in the same eight fields, so the object
    ''' holds no Nothing strings after serializing; a whitespace-only value is not restored and
    ''' comes back as an empty string.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
        If m_Make Is Nothing Then Me.m_Make = String.Empty
        If m_Model Is Nothing Then Me.m_Model = String.Empty
        If m_VIN Is Nothing Then Me.m_VIN = String.Empty
        If m_Color Is Nothing Then Me.m_Color = String.Empty
        If m_ExternalVehicleBodyStyleDscr Is Nothing Then Me.m_ExternalVehicleBodyStyleDscr = String.Empty
        If m_ExternalVehicleBodyTypeId Is Nothing Then Me.m_ExternalVehicleBodyTypeId = String.Empty
        If m_ExternalUnitId Is Nothing Then Me.m_ExternalUnitId = String.Empty
        If m_ExternalRateAttribute Is Nothing Then Me.m_ExternalRateAttribute = String.Empty
    End Sub

    ''' <summary>
    ''' A read that lacks any of the eight elements leaves that field Nothing; this sets it to an
    ''' empty string, so none of the vehicle's string properties returns Nothing right after
    ''' deserialization.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
        If m_Make Is Nothing Then Me.m_Make = String.Empty
        If m_Model Is Nothing Then Me.m_Model = String.Empty
        If m_VIN Is Nothing Then Me.m_VIN = String.Empty
        If m_Color Is Nothing Then Me.m_Color = String.Empty
        If m_ExternalVehicleBodyStyleDscr Is Nothing Then Me.m_ExternalVehicleBodyStyleDscr = String.Empty
        If m_ExternalVehicleBodyTypeId Is Nothing Then Me.m_ExternalVehicleBodyTypeId = String.Empty
        If m_ExternalUnitId Is Nothing Then Me.m_ExternalUnitId = String.Empty
        If m_ExternalRateAttribute Is Nothing Then Me.m_ExternalRateAttribute = String.Empty
    End Sub

End Class

End Namespace
