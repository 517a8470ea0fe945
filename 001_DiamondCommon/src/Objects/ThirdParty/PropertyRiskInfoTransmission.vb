' Holds one property-risk-info transmission record: its key, unit, type and status ids, sent and
' received dates, error and status text, export and import payloads, and child collections of fire
' station, score, flood and message results. Attributes tie the scalar fields to table columns and
' to data-contract member names. Getters for the id values, the collections and the flood request
' create an empty instance on first read. The Children property registers each child part with a
' getter and setter. Three serialization callbacks work as a pair: blank strings and empty dates
' become Nothing before writing, and are turned back into empty values after writing and after
' reading.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    ''' <summary>
    ''' The loader and table attributes name the same connection and table, with
    ''' propertyriskinfotransmission_id as the key column. The KnownType entries list the six child
    ''' types held in the data members below, so the data-contract serializer accepts them when it
    ''' reads or writes this object.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "PropertyRiskInfoTransmission")>
    <DataTable("Connection_Company", "PropertyRiskInfoTransmission", "propertyriskinfotransmission_id", New String() {"propertyriskinfotransmission_id"})>
    <KnownType(GetType(PropertyRiskInfoTransmissionFireProtection))>
    <KnownType(GetType(PropertyRiskInfoTransmissionFireStation))>
    <KnownType(GetType(PropertyRiskInfoTransmissionScore))>
    <KnownType(GetType(PropertyRiskInfoTransmissionFloodRequest))>
    <KnownType(GetType(PropertyRiskInfoTransmissionFloodRatingScore))>
    <KnownType(GetType(PropertyRiskInfoTransmissionMessage))>
    Public Class PropertyRiskInfoTransmission
        Inherits InsPolicyObject

#Region "Fields"

        ''' <summary>
        ''' Caches the registry built by Children. It is excluded from binary serialization, so a
        ''' deserialized copy starts with Nothing here and builds the registry again on its first
        ''' Children call.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of PropertyRiskInfoTransmission)

        ''' <summary>
        ''' Key of the record. It can be Nothing on a new or deserialized object until the property
        ''' getter creates an empty IdValue.
        ''' </summary>
        <DataField("propertyriskinfotransmission_id")>
        <DataMember(Name:="PropertyRiskInfoTransmissionId", EmitDefaultValue:=False)>
        Protected m_PropertyRiskInfoTransmissionId As IdValue

        <DataField("unit_num")>
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
        Protected m_UnitNum As IdValue

        ''' <summary>
        ''' With EmitDefaultValue False, an Integer of 0 is left out of the serialized output.
        ''' Reading it back leaves the field at 0, so a zero id passes through a round trip
        ''' unchanged.
        ''' </summary>
        <DataField("nameaddresssource_id")>
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Private m_NameAddressSourceId As Integer

        <DataField("thirdpartytype_id")>
        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)>
        Private m_ThirdPartyTypeId As Integer

        <DataField("thirdpartystatus_id")>
        <DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)>
        Private m_ThirdPartyStatusId As Integer

        <DataField("sent_date")>
        <DataMember(Name:="SentDate", EmitDefaultValue:=False)>
        Protected m_SentDate As InsDateTime

        <DataField("received_date")>
        <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)>
        Protected m_ReceivedDate As InsDateTime

        ''' <summary>
        ''' String fields start as String.Empty so a new object never returns Nothing for them. The
        ''' data-contract serializer does not run these initializers when it reads, so after
        ''' deserialization only the four strings reset in OnDeserializedMethod are sure to be
        ''' non-Nothing again.
        ''' </summary>
        <DataField("error_dscr")>
        <DataMember(Name:="ErrorDescription", EmitDefaultValue:=False)>
        Protected m_ErrorDescription As String = String.Empty

        <DataField("result_identifier")>
        <DataMember(Name:="ResultIdentifier", EmitDefaultValue:=False)>
        Protected m_ResultIdentifier As String = String.Empty

        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Integer

        <DataField("is_system_generated")>
        <DataMember(Name:="IsSystemGenerated", EmitDefaultValue:=False)>
        Protected m_IsSystemGenerated As Boolean

        ''' <summary>
        ''' Byte arrays have no initializer, so they stay Nothing until set, and a Nothing value is
        ''' omitted from serialized output.
        ''' </summary>
        <DataField("export_data")>
        <DataMember(Name:="ExportData", EmitDefaultValue:=False)>
        Protected m_ExportData As Byte()

        <DataField("import_data")>
        <DataMember(Name:="ImportData", EmitDefaultValue:=False)>
        Protected m_ImportData As Byte()

        <DataField("ordered_address")>
        <DataMember(Name:="OrderedAddress", EmitDefaultValue:=False)>
        Protected m_OrderedAddress As String = String.Empty

        ''' <summary>
        ''' This field and the next one carry a DataMember attribute but no DataField attribute.
        ''' They travel in the serialized contract but are not mapped to any column of the table.
        ''' </summary>
        <DataMember(Name:="ExportDataUncompressed", EmitDefaultValue:=False)>
        Protected m_ExportDataUncompressed As String = String.Empty

        <DataMember(Name:="ImportDataUncompressed", EmitDefaultValue:=False)>
        Protected m_ImportDataUncompressed As String = String.Empty

        <DataField("packagepart_num")>
        <DataMember(Name:="PackagepartNum", EmitDefaultValue:=False)>
        Protected m_PackagepartNum As Integer

        <DataField("reference_number")>
        <DataMember(Name:="ReferenceNumber", EmitDefaultValue:=False)>
        Protected m_ReferenceNumber As String = String.Empty

        <DataField("interfaceconfig_id")>
        <DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)>
        Protected m_InterfaceConfigId As Integer

        <DataField("status_code")>
        <DataMember(Name:="StatusCode", EmitDefaultValue:=False)>
        Protected m_StatusCode As String = String.Empty

        <DataField("status_message")>
        <DataMember(Name:="StatusMessage", EmitDefaultValue:=False)>
        Protected m_StatusMessage As String = String.Empty

        ''' <summary>
        ''' A single child object, not a collection. It is created only by assignment, so its getter
        ''' can return Nothing.
        ''' </summary>
        <DataMember(Name:="PropertyRiskInfoTransmissionFireProtection", EmitDefaultValue:=False)>
        Protected m_PropertyRiskInfoTransmissionFireProtection As PropertyRiskInfoTransmissionFireProtection

        ''' <summary>
        ''' Child collections stay Nothing until their getter first runs. An object that is
        ''' serialized before any read leaves these members out of the output.
        ''' </summary>
        <DataMember(Name:="PropertyRiskInfoTransmissionFireStation", EmitDefaultValue:=False)>
        Protected m_PropertyRiskInfoTransmissionFireStation As InsCollection(Of PropertyRiskInfoTransmissionFireStation)

        <DataMember(Name:="PropertyRiskInfoTransmissionScore", EmitDefaultValue:=False)>
        Protected m_PropertyRiskInfoTransmissionScore As InsCollection(Of PropertyRiskInfoTransmissionScore)

        <DataMember(Name:="PropertyRiskInfoTransmissionFloodRequest", EmitDefaultValue:=False)>
        Protected m_PropertyRiskInfoTransmissionFloodRequest As PropertyRiskInfoTransmissionFloodRequest

        <DataMember(Name:="PropertyRiskInfoTransmissionFloodRatingScore", EmitDefaultValue:=False)>
        Protected m_PropertyRiskInfoTransmissionFloodRatingScore As InsCollection(Of PropertyRiskInfoTransmissionFloodRatingScore)

        <DataMember(Name:="PropertyRiskInfoTransmissionMessage", EmitDefaultValue:=False)>
        Protected m_PropertyRiskInfoTransmissionMessage As InsCollection(Of PropertyRiskInfoTransmissionMessage)

#End Region

#Region "Properties"

        ''' <summary>
        ''' The first read stores a new IdValue in the field directly, not through SetFieldValue.
        ''' Callers can therefore use the result without a null check.
        ''' </summary>
        Public Property PropertyRiskInfoTransmissionId() As IdValue
            Get
                If (m_PropertyRiskInfoTransmissionId Is Nothing) Then m_PropertyRiskInfoTransmissionId = New IdValue
                Return m_PropertyRiskInfoTransmissionId
            End Get
            Set(value As IdValue)
                ' Every scalar setter in this class passes True as the last argument to
                ' SetFieldValue. The child-object setters further down pass False.
                SetFieldValue(m_PropertyRiskInfoTransmissionId, value, "PropertyRiskInfoTransmissionId", True)
            End Set
        End Property

        Public Property UnitNum() As IdValue
            Get
                If (m_UnitNum Is Nothing) Then m_UnitNum = New IdValue
                Return m_UnitNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property ThirdPartyTypeId() As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
            End Set
        End Property

        Public Property ThirdPartyStatusId() As Integer
            Get
                Return m_ThirdPartyStatusId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the id getters, the date getters do no lazy creation, so they return whatever the
        ''' field holds.
        ''' </summary>
        Public Property SentDate() As InsDateTime
            Get
                Return m_SentDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_SentDate, value, "SentDate", True)
            End Set
        End Property

        Public Property ReceivedDate() As InsDateTime
            Get
                Return m_ReceivedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ReceivedDate, value, "ReceivedDate", True)
            End Set
        End Property

        Public Property ErrorDescription() As String
            Get
                Return m_ErrorDescription
            End Get
            Set(value As String)
                SetFieldValue(m_ErrorDescription, value, "ErrorDescription", True)
            End Set
        End Property

        Public Property ResultIdentifier() As String
            Get
                Return m_ResultIdentifier
            End Get
            Set(value As String)
                SetFieldValue(m_ResultIdentifier, value, "ResultIdentifier", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property IsSystemGenerated() As Boolean
            Get
                Return m_IsSystemGenerated
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsSystemGenerated, value, "IsSystemGenerated", True)
            End Set
        End Property

        Public Property ExportData() As Byte()
            Get
                Return m_ExportData
            End Get
            Set(value As Byte())
                SetFieldValue(m_ExportData, value, "ExportData", True)
            End Set
        End Property

        Public Property ImportData() As Byte()
            Get
                Return m_ImportData
            End Get
            Set(value As Byte())
                SetFieldValue(m_ImportData, value, "ImportData", True)
            End Set
        End Property

        Public Property OrderedAddress() As String
            Get
                Return m_OrderedAddress
            End Get
            Set(value As String)
                SetFieldValue(m_OrderedAddress, value, "OrderedAddress", True)
            End Set
        End Property

        Public Property ExportDataUncompressed() As String
            Get
                Return m_ExportDataUncompressed
            End Get
            Set(value As String)
                SetFieldValue(m_ExportDataUncompressed, value, "ExportDataUncompressed", True)
            End Set
        End Property

        Public Property ImportDataUncompressed() As String
            Get
                Return m_ImportDataUncompressed
            End Get
            Set(value As String)
                SetFieldValue(m_ImportDataUncompressed, value, "ImportDataUncompressed", True)
            End Set
        End Property

        ''' <summary>
        ''' PackagepartNum and ReferenceNumber are the only Overridable properties here, so a
        ''' derived class can replace how these two are read or stored.
        ''' </summary>
        Public Overridable Property PackagepartNum() As Integer
            Get
                Return m_PackagepartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagepartNum, value, "PackagepartNum", True)
            End Set
        End Property

        Public Overridable Property ReferenceNumber() As String
            Get
                Return m_ReferenceNumber
            End Get
            Set(value As String)
                SetFieldValue(m_ReferenceNumber, value, "ReferenceNumber", True)
            End Set
        End Property

        Public Property InterfaceConfigId() As Integer
            Get
                Return m_InterfaceConfigId
            End Get
            Set(value As Integer)
                SetFieldValue(m_InterfaceConfigId, value, "InterfaceConfigId", True)
            End Set
        End Property

        Public Property StatusCode() As String
            Get
                Return m_StatusCode
            End Get
            Set(value As String)
                SetFieldValue(m_StatusCode, value, "StatusCode", True)
            End Set
        End Property

        Public Property StatusMessage() As String
            Get
                Return m_StatusMessage
            End Get
            Set(value As String)
                SetFieldValue(m_StatusMessage, value, "StatusMessage", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns the field as it is, so this child is Nothing until one is assigned. The Children
        ''' registry entry for it can therefore also yield Nothing.
        ''' </summary>
        Public Property PropertyRiskInfoTransmissionFireProtection() As PropertyRiskInfoTransmissionFireProtection
            Get
                Return m_PropertyRiskInfoTransmissionFireProtection
            End Get
            Set(value As PropertyRiskInfoTransmissionFireProtection)
                SetFieldValue(m_PropertyRiskInfoTransmissionFireProtection, value, "PropertyRiskInfoTransmissionFireProtection", False)
            End Set
        End Property

        Public Property PropertyRiskInfoTransmissionFireStation() As InsCollection(Of PropertyRiskInfoTransmissionFireStation)
            Get
                If m_PropertyRiskInfoTransmissionFireStation Is Nothing Then m_PropertyRiskInfoTransmissionFireStation = New InsCollection(Of PropertyRiskInfoTransmissionFireStation)
                Return m_PropertyRiskInfoTransmissionFireStation
            End Get
            Set(value As InsCollection(Of PropertyRiskInfoTransmissionFireStation))
                SetFieldValue(m_PropertyRiskInfoTransmissionFireStation, value, "PropertyRiskInfoTransmissionFireStation", False)
            End Set
        End Property

        Public Property PropertyRiskInfoTransmissionScore() As InsCollection(Of PropertyRiskInfoTransmissionScore)
            Get
                If m_PropertyRiskInfoTransmissionScore Is Nothing Then m_PropertyRiskInfoTransmissionScore = New InsCollection(Of PropertyRiskInfoTransmissionScore)
                Return m_PropertyRiskInfoTransmissionScore
            End Get
            Set(value As InsCollection(Of PropertyRiskInfoTransmissionScore))
                SetFieldValue(m_PropertyRiskInfoTransmissionScore, value, "PropertyRiskInfoTransmissionScore", False)
            End Set
        End Property

        ''' <summary>
        ''' Although this child is a single object like fire protection, its getter creates an empty
        ''' instance on first read, so it never returns Nothing.
        ''' </summary>
        Public Property PropertyRiskInfoTransmissionFloodRequest() As PropertyRiskInfoTransmissionFloodRequest
            Get
                If m_PropertyRiskInfoTransmissionFloodRequest Is Nothing Then m_PropertyRiskInfoTransmissionFloodRequest = New PropertyRiskInfoTransmissionFloodRequest
                Return m_PropertyRiskInfoTransmissionFloodRequest
            End Get
            Set(value As PropertyRiskInfoTransmissionFloodRequest)
                SetFieldValue(m_PropertyRiskInfoTransmissionFloodRequest, value, "PropertyRiskInfoTransmissionFloodRequest", False)
            End Set
        End Property

        Public Property PropertyRiskInfoTransmissionFloodRatingScore() As InsCollection(Of PropertyRiskInfoTransmissionFloodRatingScore)
            Get
                If m_PropertyRiskInfoTransmissionFloodRatingScore Is Nothing Then m_PropertyRiskInfoTransmissionFloodRatingScore = New InsCollection(Of PropertyRiskInfoTransmissionFloodRatingScore)
                Return m_PropertyRiskInfoTransmissionFloodRatingScore
            End Get
            Set(value As InsCollection(Of PropertyRiskInfoTransmissionFloodRatingScore))
                SetFieldValue(m_PropertyRiskInfoTransmissionFloodRatingScore, value, "PropertyRiskInfoTransmissionFloodRatingScore", False)
            End Set
        End Property

        Public Property PropertyRiskInfoTransmissionMessage() As InsCollection(Of PropertyRiskInfoTransmissionMessage)
            Get
                If m_PropertyRiskInfoTransmissionMessage Is Nothing Then m_PropertyRiskInfoTransmissionMessage = New InsCollection(Of PropertyRiskInfoTransmissionMessage)
                Return m_PropertyRiskInfoTransmissionMessage
            End Get
            Set(value As InsCollection(Of PropertyRiskInfoTransmissionMessage))
                SetFieldValue(m_PropertyRiskInfoTransmissionMessage, value, "PropertyRiskInfoTransmissionMessage", False)
            End Set
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' Builds the child registry once and returns the cached copy on later calls. It starts
        ''' from the base class's registry, so the inherited children come first and this class's
        ''' six children are added after them.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of PropertyRiskInfoTransmission)(MyBase.Children)

                    ' Each Add records a name that matches the DataMember name, plus a getter and
                    ' a setter lambda that run on a given instance. When a collection getter runs,
                    ' it creates an empty collection if none exists yet. The fire station entry is
                    ' added before fire protection, so the order here differs from the order of
                    ' the fields.
                    m_Children.Add(Of InsCollection(Of PropertyRiskInfoTransmissionFireStation))("PropertyRiskInfoTransmissionFireStation", Function(x) x.PropertyRiskInfoTransmissionFireStation, Sub(x, y) x.PropertyRiskInfoTransmissionFireStation = y)
                    m_Children.Add(Of PropertyRiskInfoTransmissionFireProtection)("PropertyRiskInfoTransmissionFireProtection", Function(x) x.PropertyRiskInfoTransmissionFireProtection, Sub(x, y) x.PropertyRiskInfoTransmissionFireProtection = y)
                    m_Children.Add(Of InsCollection(Of PropertyRiskInfoTransmissionScore))("PropertyRiskInfoTransmissionScore", Function(x) x.PropertyRiskInfoTransmissionScore, Sub(x, y) x.PropertyRiskInfoTransmissionScore = y)
                    m_Children.Add(Of PropertyRiskInfoTransmissionFloodRequest)("PropertyRiskInfoTransmissionFloodRequest", Function(x) x.PropertyRiskInfoTransmissionFloodRequest, Sub(x, y) x.PropertyRiskInfoTransmissionFloodRequest = y)
                    m_Children.Add(Of InsCollection(Of PropertyRiskInfoTransmissionFloodRatingScore))("PropertyRiskInfoTransmissionFloodRatingScore", Function(x) x.PropertyRiskInfoTransmissionFloodRatingScore, Sub(x, y) x.PropertyRiskInfoTransmissionFloodRatingScore = y)
                    m_Children.Add(Of InsCollection(Of PropertyRiskInfoTransmissionMessage))("PropertyRiskInfoTransmissionMessage", Function(x) x.PropertyRiskInfoTransmissionMessage, Sub(x, y) x.PropertyRiskInfoTransmissionMessage = y)

                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Runs just before the data-contract serializer writes the object. Turning blank values
        ''' into Nothing lets EmitDefaultValue False drop them from the output.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Only these four strings are treated this way. For example, an ErrorDescription of
            ' three spaces becomes Nothing and is not written; OnSerializedMethod then sets it to
            ' "" on the sending object. Whitespace-only text is therefore lost on both ends, and
            ' the other string fields are written as they are.
            If String.IsNullOrWhiteSpace(m_ErrorDescription) Then m_ErrorDescription = Nothing
            If String.IsNullOrWhiteSpace(m_ReferenceNumber) Then m_ReferenceNumber = Nothing
            If String.IsNullOrWhiteSpace(m_StatusCode) Then m_StatusCode = Nothing
            If String.IsNullOrWhiteSpace(m_StatusMessage) Then m_StatusMessage = Nothing

            ' An InsDateTime that reports IsEmpty is switched to its nothing state so the
            ' serializer can leave it out. The field itself stays the same object.
            If (m_SentDate.IsEmpty) Then m_SentDate.SetToNothing()
            If (m_ReceivedDate.IsEmpty) Then m_ReceivedDate.SetToNothing()

        End Sub

        ''' <summary>
        ''' Runs after writing and undoes OnSerializingMethod on the object that was just
        ''' serialized. Code that keeps using it after a send therefore sees "" and empty dates
        ''' again, not Nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Any Nothing among these four strings becomes String.Empty. Values that were
            ' non-blank before serialization were never changed, so they stay as they were.
            If m_ErrorDescription Is Nothing Then m_ErrorDescription = String.Empty
            If m_ReferenceNumber Is Nothing Then m_ReferenceNumber = String.Empty
            If m_StatusCode Is Nothing Then m_StatusCode = String.Empty
            If m_StatusMessage Is Nothing Then m_StatusMessage = String.Empty

            ' A date left in its nothing state, by OnSerializingMethod or earlier, is returned to
            ' empty. Callers comparing with IsEmpty then get the same answer they got before
            ' serialization.
            If (m_SentDate.IsNothing) Then m_SentDate.SetToEmpty()
            If (m_ReceivedDate.IsNothing) Then m_ReceivedDate.SetToEmpty()

        End Sub

        ''' <summary>
        ''' Runs after the serializer fills the fields from input. Members that were left out of the
        ''' payload because they were blank remain Nothing, since field initializers are not run
        ''' when reading. This callback restores the four strings and two dates to the empty values
        ''' that the sending side started with.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' If these four strings are missing from the input, they become "". ResultIdentifier,
            ' OrderedAddress and the two uncompressed strings get no such reset here.
            If m_ErrorDescription Is Nothing Then m_ErrorDescription = String.Empty
            If m_ReferenceNumber Is Nothing Then m_ReferenceNumber = String.Empty
            If m_StatusCode Is Nothing Then m_StatusCode = String.Empty
            If m_StatusMessage Is Nothing Then m_StatusMessage = String.Empty

            ' A date read in its nothing state is converted to empty, so a missing sent or
            ' received date matches the value that OnSerializingMethod turned into nothing on the
            ' sending side.
            If (m_SentDate.IsNothing) Then m_SentDate.SetToEmpty()
            If (m_ReceivedDate.IsNothing) Then m_ReceivedDate.SetToEmpty()

        End Sub

#End Region

    End Class

End Namespace
