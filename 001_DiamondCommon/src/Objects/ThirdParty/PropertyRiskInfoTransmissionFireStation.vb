' Holds one fire-station record for a property risk transmission, mapped column by column to the
' PropertyRiskInfoTransmissionFireStation table and serialized as a data contract under the
' DataMember names. Each row carries its own id plus the PropertyRiskInfoTransmissionId it belongs
' to. Distance, drive distance and drive duration are each stored beside a separate units string,
' and nothing here converts between units. Properties read fields directly and write through the
' inherited SetFieldValue. The serialization callbacks turn blank strings into Nothing before
' writing and back into String.Empty after writing or reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports IdValue = Diamond.Common.Objects.IdValue

Namespace Objects.ThirdParty
    ''' <summary>
    ''' The third argument of the table attribute and its one-element column array both name
    ''' propertyriskinfotransmissionfirestation_id.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "PropertyRiskInfoTransmissionFireStation", "propertyriskinfotransmissionfirestation_id", New String() {"propertyriskinfotransmissionfirestation_id"})>
    <DataLoader("Connection_Company", "PropertyRiskInfoTransmissionFireStation")>
    Public Class PropertyRiskInfoTransmissionFireStation
        Inherits InsTableObject

#Region "  Attributes  "

#Region "  Table Attributes  "

        ''' <summary>
        ''' Filled in lazily by its getter, and omitted from serialized output while it is Nothing.
        ''' </summary>
        <DataField("propertyriskinfotransmissionfirestation_id")>
        <DataMember(Name:="PropertyRiskInfoTransmissionFireStationId", EmitDefaultValue:=False)>
        Protected m_PropertyRiskInfoTransmissionFireStationId As IdValue

        <DataField("propertyriskinfotransmission_id")>
        <DataMember(Name:="PropertyRiskInfoTransmissionId", EmitDefaultValue:=False)>
        Protected m_PropertyRiskInfoTransmissionId As IdValue

        ''' <summary>
        ''' Byte limits the order to 0 through 255. An order of 0 is not written during
        ''' serialization, but it reads back as 0 because a Byte field defaults to zero.
        ''' </summary>
        <DataField("proximity_order")>
        <DataMember(Name:="ProximityOrder", EmitDefaultValue:=False)>
        Protected m_ProximityOrder As Byte

        <DataField("title")>
        <DataMember(Name:="Title", EmitDefaultValue:=False)>
        Protected m_Title As String = String.Empty

        ''' <summary>
        ''' A coordinate of exactly 0.0 is omitted when serialized and reads back as 0.0, so a
        ''' missing coordinate cannot be told from a real zero.
        ''' </summary>
        <DataField("latitude")>
        <DataMember(Name:="Latitude", EmitDefaultValue:=False)>
        Protected m_Latitude As Double

        <DataField("longitude")>
        <DataMember(Name:="Longitude", EmitDefaultValue:=False)>
        Protected m_Longitude As Double

        <DataField("fire_station_type")>
        <DataMember(Name:="FireStationType", EmitDefaultValue:=False)>
        Protected m_FireStationType As String = String.Empty

        <DataField("response_area")>
        <DataMember(Name:="ResponseArea", EmitDefaultValue:=False)>
        Protected m_ResponseArea As String = String.Empty

        ''' <summary>
        ''' Pairs with DistanceUnits, just as DriveDistance pairs with DriveUnits and DriveDuration
        ''' pairs with DriveDurationUnits. Compare two values only when their units strings match,
        ''' since no conversion is done here.
        ''' </summary>
        <DataField("distance")>
        <DataMember(Name:="Distance", EmitDefaultValue:=False)>
        Protected m_Distance As Decimal

        ''' <summary>
        ''' Units are free text. Blank units are sent as absent and come back as String.Empty.
        ''' </summary>
        <DataField("distance_units")>
        <DataMember(Name:="DistanceUnits", EmitDefaultValue:=False)>
        Protected m_DistanceUnits As String = String.Empty

        <DataField("drive_distance")>
        <DataMember(Name:="DriveDistance", EmitDefaultValue:=False)>
        Protected m_DriveDistance As Decimal

        <DataField("drive_units")>
        <DataMember(Name:="DriveUnits", EmitDefaultValue:=False)>
        Protected m_DriveUnits As String = String.Empty

        <DataField("drive_duration")>
        <DataMember(Name:="DriveDuration", EmitDefaultValue:=False)>
        Protected m_DriveDuration As Decimal

        <DataField("drive_duration_units")>
        <DataMember(Name:="DriveDurationUnits", EmitDefaultValue:=False)>
        Protected m_DriveDurationUnits As String = String.Empty

#End Region

#End Region

#Region "  Properties  "

#Region "  Table Properties  "

        ''' <summary>
        ''' Creates and stores a new IdValue when the field is Nothing, so the result is never
        ''' Nothing and the first read changes the object.
        ''' </summary>
        Public Property PropertyRiskInfoTransmissionFireStationId() As IdValue
            Get
                If m_PropertyRiskInfoTransmissionFireStationId Is Nothing Then m_PropertyRiskInfoTransmissionFireStationId = New IdValue()
                Return m_PropertyRiskInfoTransmissionFireStationId
            End Get
            Set(ByVal Value As IdValue)
                ' The name passed to SetFieldValue matches the property and DataMember name; keep
                ' them in step if the property is renamed.
                Me.SetFieldValue(Of IdValue)(m_PropertyRiskInfoTransmissionFireStationId, Value, "PropertyRiskInfoTransmissionFireStationId", True)
            End Set
        End Property

        Public Property PropertyRiskInfoTransmissionId() As IdValue
            Get
                If m_PropertyRiskInfoTransmissionId Is Nothing Then m_PropertyRiskInfoTransmissionId = New IdValue()
                Return m_PropertyRiskInfoTransmissionId
            End Get
            Set(ByVal Value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_PropertyRiskInfoTransmissionId, Value, "PropertyRiskInfoTransmissionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Any integer given to this property must fit in 0 through 255, because converting a
        ''' larger value to Byte throws OverflowException.
        ''' </summary>
        Public Property ProximityOrder() As Byte
            Get
                Return m_ProximityOrder
            End Get
            Set(ByVal Value As Byte)
                Me.SetFieldValue(Of Byte)(m_ProximityOrder, Value, "ProximityOrder", True)
            End Set
        End Property

        Public Property Title() As String
            Get
                Return m_Title
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_Title, Value, "Title", True)
            End Set
        End Property

        Public Property Latitude() As Double
            Get
                Return m_Latitude
            End Get
            Set(ByVal Value As Double)
                Me.SetFieldValue(Of Double)(m_Latitude, Value, "Latitude", True)
            End Set
        End Property

        Public Property Longitude() As Double
            Get
                Return m_Longitude
            End Get
            Set(ByVal Value As Double)
                Me.SetFieldValue(Of Double)(m_Longitude, Value, "Longitude", True)
            End Set
        End Property

        Public Property FireStationType() As String
            Get
                Return m_FireStationType
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_FireStationType, Value, "FireStationType", True)
            End Set
        End Property

        Public Property ResponseArea() As String
            Get
                Return m_ResponseArea
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_ResponseArea, Value, "ResponseArea", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored as given, with no rounding; a value of 0 is omitted when serialized.
        ''' </summary>
        Public Property Distance() As Decimal
            Get
                Return m_Distance
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_Distance, Value, "Distance", True)
            End Set
        End Property

        Public Property DistanceUnits() As String
            Get
                Return m_DistanceUnits
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_DistanceUnits, Value, "DistanceUnits", True)
            End Set
        End Property

        Public Property DriveDistance() As Decimal
            Get
                Return m_DriveDistance
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_DriveDistance, Value, "DriveDistance", True)
            End Set
        End Property

        Public Property DriveUnits() As String
            Get
                Return m_DriveUnits
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_DriveUnits, Value, "DriveUnits", True)
            End Set
        End Property

        Public Property DriveDuration() As Decimal
            Get
                Return m_DriveDuration
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_DriveDuration, Value, "DriveDuration", True)
            End Set
        End Property

        Public Property DriveDurationUnits() As String
            Get
                Return m_DriveDurationUnits
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_DriveDurationUnits, Value, "DriveDurationUnits", True)
            End Set
        End Property

#End Region

#End Region

#Region "  Methods  "

        ''' <summary>
        ''' Empty. Field initializers set the strings to String.Empty, and OnDeserializedMethod
        ''' restores that state when a deserializer skips them.
        ''' </summary>
        Public Sub New()

        End Sub

#Region "SerializingMethods"
        ''' <summary>
        ''' Runs before writing. A blank or whitespace string becomes Nothing so that
        ''' EmitDefaultValue:=False omits it; for example, a ResponseArea of String.Empty is not
        ''' written at all.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Used for intializing DefaultValues during serialization
            If String.IsNullOrWhiteSpace(Me.m_Title) Then Me.m_Title = Nothing
            If String.IsNullOrWhiteSpace(Me.m_FireStationType) Then Me.m_FireStationType = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ResponseArea) Then Me.m_ResponseArea = Nothing
            If String.IsNullOrWhiteSpace(Me.m_DistanceUnits) Then Me.m_DistanceUnits = Nothing
            If String.IsNullOrWhiteSpace(Me.m_DriveUnits) Then Me.m_DriveUnits = Nothing
            ' These six lines cover every string field: Title, FireStationType, ResponseArea and
            ' the three units fields. A new string field needs a matching line here and in both
            ' callbacks below.
            If String.IsNullOrWhiteSpace(Me.m_DriveDurationUnits) Then Me.m_DriveDurationUnits = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back into each field that OnSerializingMethod
        ''' set to Nothing. Whitespace-only values therefore end up as String.Empty on the live
        ''' object.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Used for intializing defaults that are null when serialized with the EmitDefaultValue as false.
            If Me.m_Title Is Nothing Then Me.m_Title = String.Empty
            If Me.m_FireStationType Is Nothing Then Me.m_FireStationType = String.Empty
            If Me.m_ResponseArea Is Nothing Then Me.m_ResponseArea = String.Empty
            If Me.m_DistanceUnits Is Nothing Then Me.m_DistanceUnits = String.Empty
            If Me.m_DriveUnits Is Nothing Then Me.m_DriveUnits = String.Empty
            If Me.m_DriveDurationUnits Is Nothing Then Me.m_DriveDurationUnits = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after reading. Strings missing from the payload arrive as Nothing, since no
        ''' initializer ran, and are set to String.Empty so the getters behave as they do for a new
        ''' instance.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Used for intializing defaults that are null when serialized with the EmitDefaultValue as false.
            If Me.m_Title Is Nothing Then Me.m_Title = String.Empty
            If Me.m_FireStationType Is Nothing Then Me.m_FireStationType = String.Empty
            If Me.m_ResponseArea Is Nothing Then Me.m_ResponseArea = String.Empty
            If Me.m_DistanceUnits Is Nothing Then Me.m_DistanceUnits = String.Empty
            If Me.m_DriveUnits Is Nothing Then Me.m_DriveUnits = String.Empty
            If Me.m_DriveDurationUnits Is Nothing Then Me.m_DriveDurationUnits = String.Empty
        End Sub

#End Region

#End Region

    End Class

End Namespace
