' Holds one row of fire-protection data for a property risk transmission. DataField attributes map
' each field to a column of the PropertyRiskInfoTransmissionFireProtection table, and DataMember
' names carry the same values through data-contract serialization. Each property reads its
' protected backing field directly and writes through the inherited SetFieldValue. The three
' serialization callbacks share the eight string fields: OnSerializing turns blank strings into
' Nothing so that EmitDefaultValue:=False drops them from the output, and OnSerialized and
' OnDeserialized turn Nothing back into String.Empty. The two IdValue fields are filled in lazily
' by their getters instead.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports IdValue = Diamond.Common.Objects.IdValue

Namespace Objects.ThirdParty

    ''' <summary>
    ''' Both the third argument of the table attribute and its one-element column array name
    ''' propertyriskinfotransmissionfireprotection_id. The loader attribute uses the same connection
    ''' and table names.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "PropertyRiskInfoTransmissionFireProtection", "propertyriskinfotransmissionfireprotection_id", New String() {"propertyriskinfotransmissionfireprotection_id"})>
    <DataLoader("Connection_Company", "PropertyRiskInfoTransmissionFireProtection")>
    Public Class PropertyRiskInfoTransmissionFireProtection
        Inherits InsTableObject

#Region "  Attributes  "

#Region "  Table Attributes  "

        ''' <summary>
        ''' Stays Nothing until the property getter first reads it. Because EmitDefaultValue is
        ''' False, a Nothing id is left out of serialized output entirely.
        ''' </summary>
        <DataField("propertyriskinfotransmissionfireprotection_id")>
        <DataMember(Name:="PropertyRiskInfoTransmissionFireProtectionId", EmitDefaultValue:=False)>
        Protected m_PropertyRiskInfoTransmissionFireProtectionId As IdValue

        ''' <summary>
        ''' The fire-station and flood-rating-score classes below use the same column and member
        ''' name, so rows of all three types can carry the same parent transmission id.
        ''' </summary>
        <DataField("propertyriskinfotransmission_id")>
        <DataMember(Name:="PropertyRiskInfoTransmissionId", EmitDefaultValue:=False)>
        Protected m_PropertyRiskInfoTransmissionId As IdValue

        ''' <summary>
        ''' Like every string field in this class, it starts as String.Empty, so a new instance
        ''' never holds Nothing; the serialization callbacks restore that state after a round trip.
        ''' </summary>
        <DataField("fpc_code")>
        <DataMember(Name:="FPCCode", EmitDefaultValue:=False)>
        Protected m_FPCCode As String = String.Empty

        <DataField("aais_fire_protection_class")>
        <DataMember(Name:="AAISFireProtectionClass", EmitDefaultValue:=False)>
        Protected m_AAISFireProtectionClass As String = String.Empty

        ''' <summary>
        ''' A distance of exactly 0 is omitted from serialized output because EmitDefaultValue is
        ''' False, and it reads back as 0, so zero and absent look the same on the wire.
        ''' </summary>
        <DataField("drive_distance_to_fire_station")>
        <DataMember(Name:="DriveDistanceToFireStation", EmitDefaultValue:=False)>
        Protected m_DriveDistanceToFireStation As Decimal

        ''' <summary>
        ''' Stored as text, unlike the decimal drive distance above, so it goes through the
        ''' whitespace-to-Nothing handling of the serialization callbacks.
        ''' </summary>
        <DataField("distance_to_nearest_hydrant")>
        <DataMember(Name:="DistanceToNearestHydrant", EmitDefaultValue:=False)>
        Protected m_DistanceToNearestHydrant As String = String.Empty

        <DataField("aais_hydrant_fire_station_distance_message")>
        <DataMember(Name:="AAISHydrantFireStationDistanceMessage", EmitDefaultValue:=False)>
        Protected m_AAISHydrantFireStationDistanceMessage As String = String.Empty

        <DataField("aais_available_water_type")>
        <DataMember(Name:="AAISAvailableWaterType", EmitDefaultValue:=False)>
        Protected m_AAISAvailableWaterType As String = String.Empty

        ''' <summary>
        ''' Int16 allows counts up to 32767. A count of 0 is not written during serialization, and
        ''' it comes back as 0 because an unset value-type field defaults to zero.
        ''' </summary>
        <DataField("number_of_fire_stations_within_10_miles")>
        <DataMember(Name:="NumberOfFireStationsWithin10Miles", EmitDefaultValue:=False)>
        Protected m_NumberOfFireStationsWithin10Miles As Int16

        <DataField("number_of_fire_stations_within_5_miles")>
        <DataMember(Name:="NumberOfFireStationsWithin5Miles", EmitDefaultValue:=False)>
        Protected m_NumberOfFireStationsWithin5Miles As Int16

        ''' <summary>
        ''' Int16 holds any four-digit year. A value of 0 is dropped from serialized output, just
        ''' like the other numeric fields.
        ''' </summary>
        <DataField("year_built")>
        <DataMember(Name:="YearBuilt", EmitDefaultValue:=False)>
        Protected m_YearBuilt As Int16

        ''' <summary>
        ''' Int32 rather than Int16 like the neighbouring numeric fields; a value of 0 is still
        ''' omitted when serialized.
        ''' </summary>
        <DataField("municipal_boundary_geographic_identifier")>
        <DataMember(Name:="MunicipalBoundaryGeographicIdentifier", EmitDefaultValue:=False)>
        Protected m_MunicipalBoundaryGeographicIdentifier As Int32

        ''' <summary>
        ''' The name Namelsad is used unchanged for the column, the member and the property. The
        ''' field gets the same Nothing/String.Empty handling as the other text fields.
        ''' </summary>
        <DataField("namelsad")>
        <DataMember(Name:="Namelsad", EmitDefaultValue:=False)>
        Protected m_Namelsad As String = String.Empty

        <DataField("municipal_boundary_type")>
        <DataMember(Name:="MunicipalBoundaryType", EmitDefaultValue:=False)>
        Protected m_MunicipalBoundaryType As String = String.Empty

        <DataField("jurisdiction_county")>
        <DataMember(Name:="JurisdictionCounty", EmitDefaultValue:=False)>
        Protected m_JurisdictionCounty As String = String.Empty

        ''' <summary>
        ''' The DataMember name HydrantsWithin1000Feet differs from the column name
        ''' number_of_hydrants_within_1000_feet, so serialized payloads and the table label this
        ''' value differently.
        ''' </summary>
        <DataField("number_of_hydrants_within_1000_feet")>
        <DataMember(Name:="HydrantsWithin1000Feet", EmitDefaultValue:=False)>
        Protected m_HydrantsWithin1000Feet As Int16

#End Region

#End Region

#Region "  Properties  "

#Region "  Table Properties  "

        ''' <summary>
        ''' The getter never returns Nothing: it replaces a missing id with a new IdValue and stores
        ''' it, so merely reading this property changes the object's state.
        ''' </summary>
        Public Property PropertyRiskInfoTransmissionFireProtectionId() As IdValue
            Get
                If m_PropertyRiskInfoTransmissionFireProtectionId Is Nothing Then m_PropertyRiskInfoTransmissionFireProtectionId = New IdValue()
                Return m_PropertyRiskInfoTransmissionFireProtectionId
            End Get
            Set(ByVal Value As IdValue)
                ' Writes go through the inherited SetFieldValue, which receives the field, the new
                ' value, the property name and True, instead of assigning the field directly. If
                ' the property is renamed, the name string must be changed to match.
                Me.SetFieldValue(Of IdValue)(m_PropertyRiskInfoTransmissionFireProtectionId, Value, "PropertyRiskInfoTransmissionFireProtectionId", True)
            End Set
        End Property

        Public Property PropertyRiskInfoTransmissionId() As IdValue
            Get
                ' Uses the same lazy creation as the primary id, so callers can access members of
                ' the result without checking for Nothing.
                If m_PropertyRiskInfoTransmissionId Is Nothing Then m_PropertyRiskInfoTransmissionId = New IdValue()
                Return m_PropertyRiskInfoTransmissionId
            End Get
            Set(ByVal Value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_PropertyRiskInfoTransmissionId, Value, "PropertyRiskInfoTransmissionId", True)
            End Set
        End Property

        ''' <summary>
        ''' The string getters return the field unchanged. Outside serialization it is String.Empty
        ''' unless a caller stored Nothing or whitespace through the setter.
        ''' </summary>
        Public Property FPCCode() As String
            Get
                Return m_FPCCode
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_FPCCode, Value, "FPCCode", True)
            End Set
        End Property

        Public Property AAISFireProtectionClass() As String
            Get
                Return m_AAISFireProtectionClass
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_AAISFireProtectionClass, Value, "AAISFireProtectionClass", True)
            End Set
        End Property

        ''' <summary>
        ''' The decimal passes straight through; no rounding or range check happens here.
        ''' </summary>
        Public Property DriveDistanceToFireStation() As Decimal
            Get
                Return m_DriveDistanceToFireStation
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_DriveDistanceToFireStation, Value, "DriveDistanceToFireStation", True)
            End Set
        End Property

        Public Property DistanceToNearestHydrant() As String
            Get
                Return m_DistanceToNearestHydrant
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_DistanceToNearestHydrant, Value, "DistanceToNearestHydrant", True)
            End Set
        End Property

        Public Property AAISHydrantFireStationDistanceMessage() As String
            Get
                Return m_AAISHydrantFireStationDistanceMessage
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_AAISHydrantFireStationDistanceMessage, Value, "AAISHydrantFireStationDistanceMessage", True)
            End Set
        End Property

        Public Property AAISAvailableWaterType() As String
            Get
                Return m_AAISAvailableWaterType
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_AAISAvailableWaterType, Value, "AAISAvailableWaterType", True)
            End Set
        End Property

        Public Property NumberOfFireStationsWithin10Miles() As Int16
            Get
                Return m_NumberOfFireStationsWithin10Miles
            End Get
            Set(ByVal Value As Int16)
                Me.SetFieldValue(Of Int16)(m_NumberOfFireStationsWithin10Miles, Value, "NumberOfFireStationsWithin10Miles", True)
            End Set
        End Property

        Public Property NumberOfFireStationsWithin5Miles() As Int16
            Get
                Return m_NumberOfFireStationsWithin5Miles
            End Get
            Set(ByVal Value As Int16)
                Me.SetFieldValue(Of Int16)(m_NumberOfFireStationsWithin5Miles, Value, "NumberOfFireStationsWithin5Miles", True)
            End Set
        End Property

        Public Property YearBuilt() As Int16
            Get
                Return m_YearBuilt
            End Get
            Set(ByVal Value As Int16)
                Me.SetFieldValue(Of Int16)(m_YearBuilt, Value, "YearBuilt", True)
            End Set
        End Property

        Public Property MunicipalBoundaryGeographicIdentifier() As Int32
            Get
                Return m_MunicipalBoundaryGeographicIdentifier
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Int32)(m_MunicipalBoundaryGeographicIdentifier, Value, "MunicipalBoundaryGeographicIdentifier", True)
            End Set
        End Property

        Public Property Namelsad() As String
            Get
                Return m_Namelsad
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_Namelsad, Value, "Namelsad", True)
            End Set
        End Property

        Public Property MunicipalBoundaryType() As String
            Get
                Return m_MunicipalBoundaryType
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_MunicipalBoundaryType, Value, "MunicipalBoundaryType", True)
            End Set
        End Property

        Public Property JurisdictionCounty() As String
            Get
                Return m_JurisdictionCounty
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_JurisdictionCounty, Value, "JurisdictionCounty", True)
            End Set
        End Property

        Public Property HydrantsWithin1000Feet() As Int16
            Get
                Return m_HydrantsWithin1000Feet
            End Get
            Set(ByVal Value As Int16)
                Me.SetFieldValue(Of Int16)(m_HydrantsWithin1000Feet, Value, "HydrantsWithin1000Feet", True)
            End Set
        End Property

#End Region

#End Region

#Region "  Methods  "

        ''' <summary>
        ''' Does nothing itself; all defaults come from the field initializers. A data-contract
        ''' deserializer runs neither constructors nor initializers, which is why
        ''' OnDeserializedMethod exists.
        ''' </summary>
        Public Sub New()

        End Sub

#Region "SerializingMethods"
        ''' <summary>
        ''' Runs just before the object is written. Any string field that is Nothing, empty or
        ''' whitespace is set to Nothing so that EmitDefaultValue:=False leaves it out; for example,
        ''' an FPCCode of three spaces is not written at all. The IdValue and numeric fields are not
        ''' touched here.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Used for intializing DefaultValues during serialization
            If String.IsNullOrWhiteSpace(m_FPCCode) Then m_FPCCode = Nothing
            If String.IsNullOrWhiteSpace(m_AAISFireProtectionClass) Then m_AAISFireProtectionClass = Nothing
            If String.IsNullOrWhiteSpace(m_DistanceToNearestHydrant) Then m_DistanceToNearestHydrant = Nothing
            If String.IsNullOrWhiteSpace(m_AAISHydrantFireStationDistanceMessage) Then m_AAISHydrantFireStationDistanceMessage = Nothing
            If String.IsNullOrWhiteSpace(m_AAISAvailableWaterType) Then m_AAISAvailableWaterType = Nothing
            If String.IsNullOrWhiteSpace(m_Namelsad) Then m_Namelsad = Nothing
            If String.IsNullOrWhiteSpace(m_MunicipalBoundaryType) Then m_MunicipalBoundaryType = Nothing
            ' All eight string fields are listed here. A new string field needs a line here and in
            ' both callbacks below; otherwise an empty value is written as an empty element
            ' instead of being omitted, and an absent one reads back as Nothing.
            If String.IsNullOrWhiteSpace(m_JurisdictionCounty) Then m_JurisdictionCounty = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and reverses OnSerializingMethod on the live object by turning
        ''' Nothing back into String.Empty. The original whitespace is not restored: the three-space
        ''' FPCCode from the example above is String.Empty once the object has been serialized.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Used for intializing defaults that are null when serialized with the EmitDefaultValue as false.
            If m_FPCCode Is Nothing Then m_FPCCode = String.Empty
            If m_AAISFireProtectionClass Is Nothing Then m_AAISFireProtectionClass = String.Empty
            If m_DistanceToNearestHydrant Is Nothing Then m_DistanceToNearestHydrant = String.Empty
            If m_AAISHydrantFireStationDistanceMessage Is Nothing Then m_AAISHydrantFireStationDistanceMessage = String.Empty
            If m_AAISAvailableWaterType Is Nothing Then m_AAISAvailableWaterType = String.Empty
            If m_Namelsad Is Nothing Then m_Namelsad = String.Empty
            If m_MunicipalBoundaryType Is Nothing Then m_MunicipalBoundaryType = String.Empty
            If m_JurisdictionCounty Is Nothing Then m_JurisdictionCounty = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after reading. A member absent from the payload leaves its field Nothing, because
        ''' initializers did not run, and this method sets it to String.Empty so the getters match a
        ''' newly constructed instance. Numeric fields need no step since they already read as 0,
        ''' and the IdValue fields rely on their lazy getters.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Used for intializing defaults that are null when serialized with the EmitDefaultValue as false.
            If m_FPCCode Is Nothing Then m_FPCCode = String.Empty
            If m_AAISFireProtectionClass Is Nothing Then m_AAISFireProtectionClass = String.Empty
            If m_DistanceToNearestHydrant Is Nothing Then m_DistanceToNearestHydrant = String.Empty
            If m_AAISHydrantFireStationDistanceMessage Is Nothing Then m_AAISHydrantFireStationDistanceMessage = String.Empty
            If m_AAISAvailableWaterType Is Nothing Then m_AAISAvailableWaterType = String.Empty
            If m_Namelsad Is Nothing Then m_Namelsad = String.Empty
            If m_MunicipalBoundaryType Is Nothing Then m_MunicipalBoundaryType = String.Empty
            If m_JurisdictionCounty Is Nothing Then m_JurisdictionCounty = String.Empty
        End Sub

#End Region

#End Region

    End Class

End Namespace
