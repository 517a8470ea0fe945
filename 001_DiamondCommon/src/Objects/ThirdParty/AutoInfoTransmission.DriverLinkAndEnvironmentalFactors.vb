' Holds three serializable record classes, each inheriting InsTableObject and mapped to a table
' through DataLoader and DataTable attributes. Every property setter passes its field, the new
' value and the property's own name to a base-class helper (SetFieldValue2 in the link class,
' SetFieldValue in the other two). Both ID-keyed classes keep their string fields non-null in
' memory. Just before serialization they turn blank or whitespace strings into Nothing, so
' DataMember's EmitDefaultValue:=False leaves those members out of the output. After serializing
' and after deserializing they restore String.Empty, so the callbacks must run as a set around
' each serialization pass.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.ThirdParty

    ''' <summary>
    ''' A row keyed by two columns, autoinfotransmission_id and driver_num, rather than by one ID
    ''' column as in the two classes below; the DataTable attribute's third argument is empty here.
    ''' </summary>
    <Serializable, _
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    DataLoader("Connection_Company", "AutoInfoTransmissionDriverLink"), _
    DataTable("Connection_Company", "AutoInfoTransmissionDriverLink", "", New String() {"autoinfotransmission_id", "driver_num"}), _
    DebuggerDisplay("{DebuggerDisplayValue,nq}")>
    Public Class AutoInfoTransmissionDriverLink
        Inherits InsTableObject

        ''' <summary>
        ''' Plain Integer rather than IdValue; with EmitDefaultValue:=False a value of 0 is left out
        ''' of data-contract output, and reading it back leaves the field at 0.
        ''' </summary>
        <DataField("autoinfotransmission_id"), _
        DataMember(Name:="AutoInfoTransmissionId", EmitDefaultValue:=False)>
        Protected m_AutoInfoTransmissionId As Integer

        <DataField("driver_num"), _
        DataMember(Name:="DriverNumber", EmitDefaultValue:=False)>
        Protected m_DriverNumber As Integer

        ''' <summary>
        ''' NonSerialized keeps this cached collection out of binary serialization, and it has no
        ''' DataMember, so it is also absent from data-contract output. After deserialization it is
        ''' Nothing and the Children property rebuilds it on first access.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of AutoInfoTransmission)

        Public Sub New()
        End Sub

        Public Property AutoInfoTransmissionId As Integer
            Get
                Return m_AutoInfoTransmissionId
            End Get
            Set(value As Integer)
                Me.SetFieldValue2(Of Integer)(m_AutoInfoTransmissionId, value, "AutoInfoTransmissionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Feeds the DebuggerDisplay attribute; the nq option drops the quotes, so ID 12 with
        ''' driver 3 shows as 12, 3.
        ''' </summary>
        Private ReadOnly Property DebuggerDisplayValue As String
            Get
                Return String.Format("{0}, {1}", AutoInfoTransmissionId, DriverNumber)
            End Get
        End Property

        Public Property DriverNumber As Integer
            Get
                Return m_DriverNumber
            End Get
            Set(value As Integer)
                Me.SetFieldValue2(Of Integer)(m_DriverNumber, value, "DriverNumber", True)
            End Set
        End Property

        Public Overrides ReadOnly Property Children As Children
            Get
                ' Builds the typed collection from the base class's Children on first access and
                ' caches it, so later calls return the same instance until the object is
                ' deserialized again.
                If m_Children Is Nothing Then m_Children = New Children(Of AutoInfoTransmission)(MyBase.Children)
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' These three callbacks have empty bodies because this class has only Integer fields, so
        ''' there are no strings to normalize.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub
    End Class

    ''' <summary>
    ''' A row keyed by a single generated ID column. It holds ten string fields, two Double
    ''' coordinates and a Short, and all ten strings follow the empty-string and Nothing cycle
    ''' described above.
    ''' </summary>
    <Serializable, _
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    DataLoader("Connection_Company", "AutoInfoTransmissionEnvironmentalFactorResponse"), _
    DataTable("Connection_Company", "AutoInfoTransmissionEnvironmentalFactorResponse", "autoinfotransmissionenvironmentalfactorresponse_id", New String() {"autoinfotransmissionenvironmentalfactorresponse_id"})>
    Public Class AutoInfoTransmissionEnvironmentalFactorResponse
        Inherits InsTableObject

        ''' <summary>
        ''' Declared as IdValue rather than Integer. The getter below creates an IdValue when the
        ''' field is Nothing, so callers never receive Nothing from the property.
        ''' </summary>
        <DataField("autoinfotransmissionenvironmentalfactorresponse_id"), _
        DataMember(Name:="AutoInfoTransmissionEnvironmentalFactorResponseId", EmitDefaultValue:=False)>
        Protected m_AutoInfoTransmissionEnvironmentalFactorResponseId As IdValue

        <DataField("autoinfotransmission_id"), _
        DataMember(Name:="AutoInfoTransmissionId", EmitDefaultValue:=False)>
        Protected m_AutoInfoTransmissionId As IdValue

        <DataField("product_code"), _
        DataMember(Name:="ProductCode", EmitDefaultValue:=False)>
        Protected m_ProductCode As String

        <DataField("address"), _
        DataMember(Name:="Address", EmitDefaultValue:=False)>
        Protected m_Address As String

        <DataField("address_formatted"), _
        DataMember(Name:="AddressFormatted", EmitDefaultValue:=False)>
        Protected m_AddressFormatted As String

        ''' <summary>
        ''' Latitude and Longitude are value types, so the serializing callbacks do not touch them;
        ''' a coordinate of exactly 0.0 is omitted from data-contract output and comes back as 0.0
        ''' anyway.
        ''' </summary>
        <DataField("latitude"), _
        DataMember(Name:="Latitude", EmitDefaultValue:=False)>
        Protected m_Latitude As Double

        <DataField("longitude"), _
        DataMember(Name:="Longitude", EmitDefaultValue:=False)>
        Protected m_Longitude As Double

        <DataField("fips_code"), _
        DataMember(Name:="FIPSCode", EmitDefaultValue:=False)>
        Protected m_FIPSCode As String

        <DataField("state_code"), _
        DataMember(Name:="StateCode", EmitDefaultValue:=False)>
        Protected m_StateCode As String

        ''' <summary>
        ''' A Short, so 0 is omitted on output like the other numeric defaults; it is not part of
        ''' the string normalization.
        ''' </summary>
        <DataField("state_number"), _
        DataMember(Name:="StateNumber", EmitDefaultValue:=False)>
        Protected m_StateNumber As Short

        <DataField("county_code"), _
        DataMember(Name:="CountyCode", EmitDefaultValue:=False)>
        Protected m_CountyCode As String

        <DataField("tract_code"), _
        DataMember(Name:="TractCode", EmitDefaultValue:=False)>
        Protected m_TractCode As String

        <DataField("block_group"), _
        DataMember(Name:="BlockGroup", EmitDefaultValue:=False)>
        Protected m_BlockGroup As String

        <DataField("version_code"), _
        DataMember(Name:="VersionCode", EmitDefaultValue:=False)>
        Protected m_VersionCode As String

        <DataField("geo_level"), _
        DataMember(Name:="GeoLevel", EmitDefaultValue:=False)>
        Protected m_GeoLevel As String

        ''' <summary>
        ''' Starts every string field at String.Empty so getters never return Nothing on a new
        ''' object. Adding a string field means updating this constructor and all three
        ''' serialization callbacks, or the field will break the non-null rule after a round trip.
        ''' </summary>
        Public Sub New()
            m_ProductCode = String.Empty
            m_Address = String.Empty
            m_AddressFormatted = String.Empty
            m_FIPSCode = String.Empty
            m_StateCode = String.Empty
            m_CountyCode = String.Empty
            m_TractCode = String.Empty
            m_BlockGroup = String.Empty
            m_VersionCode = String.Empty
            m_GeoLevel = String.Empty
        End Sub

        Public Property AutoInfoTransmissionEnvironmentalFactorResponseId As IdValue
            Get
                ' Lazily creates the ID object. Reading the property therefore assigns the field
                ' directly, without going through SetFieldValue.
                If m_AutoInfoTransmissionEnvironmentalFactorResponseId Is Nothing Then m_AutoInfoTransmissionEnvironmentalFactorResponseId = New IdValue()
                Return m_AutoInfoTransmissionEnvironmentalFactorResponseId
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_AutoInfoTransmissionEnvironmentalFactorResponseId, value, "AutoInfoTransmissionEnvironmentalFactorResponseId", True)
            End Set
        End Property

        Public Property AutoInfoTransmissionId As IdValue
            Get
                ' Same lazy creation for the parent link ID: an unset field yields a fresh
                ' IdValue, not Nothing.
                If m_AutoInfoTransmissionId Is Nothing Then m_AutoInfoTransmissionId = New IdValue()
                Return m_AutoInfoTransmissionId
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_AutoInfoTransmissionId, value, "AutoInfoTransmissionId", True)
            End Set
        End Property

        Public Property ProductCode As String
            Get
                Return m_ProductCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_ProductCode, value, "ProductCode", True)
            End Set
        End Property

        Public Property Address As String
            Get
                Return m_Address
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_Address, value, "Address", True)
            End Set
        End Property

        Public Property AddressFormatted As String
            Get
                Return m_AddressFormatted
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_AddressFormatted, value, "AddressFormatted", True)
            End Set
        End Property

        Public Property Latitude As Double
            Get
                Return m_Latitude
            End Get
            Set(value As Double)
                Me.SetFieldValue(Of Double)(m_Latitude, value, "Latitude", True)
            End Set
        End Property

        Public Property Longitude As Double
            Get
                Return m_Longitude
            End Get
            Set(value As Double)
                Me.SetFieldValue(Of Double)(m_Longitude, value, "Longitude", True)
            End Set
        End Property

        Public Property FIPSCode As String
            Get
                Return m_FIPSCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_FIPSCode, value, "FIPSCode", True)
            End Set
        End Property

        Public Property StateCode As String
            Get
                Return m_StateCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_StateCode, value, "StateCode", True)
            End Set
        End Property

        Public Property StateNumber As Short
            Get
                Return m_StateNumber
            End Get
            Set(value As Short)
                Me.SetFieldValue(Of Short)(m_StateNumber, value, "StateNumber", True)
            End Set
        End Property

        Public Property CountyCode As String
            Get
                Return m_CountyCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_CountyCode, value, "CountyCode", True)
            End Set
        End Property

        Public Property TractCode As String
            Get
                Return m_TractCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_TractCode, value, "TractCode", True)
            End Set
        End Property

        Public Property BlockGroup As String
            Get
                Return m_BlockGroup
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_BlockGroup, value, "BlockGroup", True)
            End Set
        End Property

        Public Property VersionCode As String
            Get
                Return m_VersionCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_VersionCode, value, "VersionCode", True)
            End Set
        End Property

        Public Property GeoLevel As String
            Get
                Return m_GeoLevel
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_GeoLevel, value, "GeoLevel", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs before the object is written. It turns blank values into Nothing so
        ''' EmitDefaultValue:=False drops those members. Example: an Address of three spaces becomes
        ''' Nothing here, is not emitted, and OnSerializedMethod then sets it to String.Empty, so
        ''' the original whitespace does not survive serialization.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ProductCode) Then m_ProductCode = Nothing
            If String.IsNullOrWhiteSpace(m_Address) Then m_Address = Nothing
            If String.IsNullOrWhiteSpace(m_AddressFormatted) Then m_AddressFormatted = Nothing
            If String.IsNullOrWhiteSpace(m_FIPSCode) Then m_FIPSCode = Nothing
            If String.IsNullOrWhiteSpace(m_StateCode) Then m_StateCode = Nothing
            If String.IsNullOrWhiteSpace(m_CountyCode) Then m_CountyCode = Nothing
            If String.IsNullOrWhiteSpace(m_TractCode) Then m_TractCode = Nothing
            If String.IsNullOrWhiteSpace(m_BlockGroup) Then m_BlockGroup = Nothing
            If String.IsNullOrWhiteSpace(m_VersionCode) Then m_VersionCode = Nothing
            If String.IsNullOrWhiteSpace(m_GeoLevel) Then m_GeoLevel = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing so the live object goes back to holding String.Empty for every string
        ''' the serializing callback cleared. Without it, the getters would return Nothing after any
        ''' serialization.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_ProductCode Is Nothing Then m_ProductCode = String.Empty
            If m_Address Is Nothing Then m_Address = String.Empty
            If m_AddressFormatted Is Nothing Then m_AddressFormatted = String.Empty
            If m_FIPSCode Is Nothing Then m_FIPSCode = String.Empty
            If m_StateCode Is Nothing Then m_StateCode = String.Empty
            If m_CountyCode Is Nothing Then m_CountyCode = String.Empty
            If m_TractCode Is Nothing Then m_TractCode = String.Empty
            If m_BlockGroup Is Nothing Then m_BlockGroup = String.Empty
            If m_VersionCode Is Nothing Then m_VersionCode = String.Empty
            If m_GeoLevel Is Nothing Then m_GeoLevel = String.Empty
        End Sub

        ''' <summary>
        ''' Members that were omitted on output arrive as Nothing. DataContractSerializer does not
        ''' run the constructor, so the String.Empty defaults set there are not applied and must be
        ''' restored here.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_ProductCode Is Nothing Then m_ProductCode = String.Empty
            If m_Address Is Nothing Then m_Address = String.Empty
            If m_AddressFormatted Is Nothing Then m_AddressFormatted = String.Empty
            If m_FIPSCode Is Nothing Then m_FIPSCode = String.Empty
            If m_StateCode Is Nothing Then m_StateCode = String.Empty
            If m_CountyCode Is Nothing Then m_CountyCode = String.Empty
            If m_TractCode Is Nothing Then m_TractCode = String.Empty
            If m_BlockGroup Is Nothing Then m_BlockGroup = String.Empty
            If m_VersionCode Is Nothing Then m_VersionCode = String.Empty
            If m_GeoLevel Is Nothing Then m_GeoLevel = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' A row keyed by its own generated ID column that links back through autoinfotransmission_id
    ''' and carries one description and one Decimal score.
    ''' </summary>
    <Serializable, _
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    DataLoader("Connection_Company", "AutoInfoTransmissionEnvironmentalFactorScore"), _
    DataTable("Connection_Company", "AutoInfoTransmissionEnvironmentalFactorScore", "autoinfotransmissionenvironmentalfactorscore_id", New String() {"autoinfotransmissionenvironmentalfactorscore_id"})>
    Public Class AutoInfoTransmissionEnvironmentalFactorScore
        Inherits InsTableObject

        <DataField("autoinfotransmissionenvironmentalfactorscore_id"), _
        DataMember(Name:="AutoInfoTransmissionEnvironmentalFactorScoreId", EmitDefaultValue:=False)>
        Protected m_AutoInfoTransmissionEnvironmentalFactorScoreId As IdValue

        <DataField("autoinfotransmission_id"), _
        DataMember(Name:="AutoInfoTransmissionId", EmitDefaultValue:=False)>
        Protected m_AutoInfoTransmissionId As IdValue

        ''' <summary>
        ''' Maps to the dscr column. This is the only string field, so it is the only one the
        ''' serialization callbacks adjust.
        ''' </summary>
        <DataField("dscr"), _
        DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        ''' <summary>
        ''' A Decimal score of 0 is omitted from data-contract output and reads back as 0, so zero
        ''' and unset look the same after a round trip.
        ''' </summary>
        <DataField("score"), _
        DataMember(Name:="Score", EmitDefaultValue:=False)>
        Protected m_Score As Decimal

        ''' <summary>
        ''' Only Description needs a default; the two IdValue fields are created lazily by their
        ''' getters and Score starts at 0.
        ''' </summary>
        Public Sub New()
            m_Description = String.Empty
        End Sub

        Public Property AutoInfoTransmissionEnvironmentalFactorScoreId As IdValue
            Get
                ' As in the response class, a missing ID is replaced by a new IdValue on read, so
                ' this getter never returns Nothing.
                If m_AutoInfoTransmissionEnvironmentalFactorScoreId Is Nothing Then m_AutoInfoTransmissionEnvironmentalFactorScoreId = New IdValue()
                Return m_AutoInfoTransmissionEnvironmentalFactorScoreId
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_AutoInfoTransmissionEnvironmentalFactorScoreId, value, "AutoInfoTransmissionEnvironmentalFactorScoreId", True)
            End Set
        End Property

        Public Property AutoInfoTransmissionId As IdValue
            Get
                If m_AutoInfoTransmissionId Is Nothing Then m_AutoInfoTransmissionId = New IdValue()
                Return m_AutoInfoTransmissionId
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_AutoInfoTransmissionId, value, "AutoInfoTransmissionId", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property Score As Decimal
            Get
                Return m_Score
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_Score, value, "Score", True)
            End Set
        End Property

        ''' <summary>
        ''' Clears a blank or whitespace Description so it is not emitted; a Description of a single
        ''' space ends up as String.Empty once OnSerializedMethod runs.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        ''' <summary>
        ''' Restores the non-null rule on the live object once writing is finished.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' A Description absent from the input deserializes as Nothing, because the constructor is
        ''' bypassed; this puts back the String.Empty default.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
    End Class

End Namespace
