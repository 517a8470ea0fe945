' Holds one transmission row together with its request, response and violation list as a single
' object. It is tagged with DataLoader and DataTable attributes naming a connection, a table and
' an id column, and it is serialized as a data contract. Scalar values are written through
' properties that call the inherited SetFieldValue. The id, request, response and violation list
' are created on first read, so their getters never return Nothing. The Children property
' registers the request, response and violation list by name with getter and setter delegates, and
' three serialization callbacks keep strings and dates empty in memory but blank-free on the wire.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <Attributes.DataLoader("Connection_Company", "DHITransmission")> _
    <Attributes.DataTable("Connection_Company", "DHITransmission", "dhitransmission_id", "dhitransmission_id")> _
    <KnownType(GetType(DHITransmissionRequest))> _
    <KnownType(GetType(DHITransmissionResponse))> _
    Partial Public Class DHITransmission
        Inherits InsPolicyObject

#Region "Data"

        ''' <summary>
        ''' Exposed through DHITransmissionId, whose getter replaces Nothing with a new IdValue. The
        ''' field itself may still be Nothing, for example after deserializing a payload that
        ''' omitted it.
        ''' </summary>
        <Attributes.DataField("dhitransmission_id")> _
        <DataMember(Name:="DHITransmissionId", EmitDefaultValue:=False)> _
        Protected m_DHITransmissionId As IdValue

        ''' <summary>
        ''' Integer and Boolean fields with EmitDefaultValue:=False are omitted when 0 or False and
        ''' read back as those same defaults, so the callbacks do not touch them.
        ''' </summary>
        <Attributes.DataField("unit_num")> _
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
        Protected m_UnitNum As Integer

        <Attributes.DataField("thirdpartytype_id")> _
        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)> _
        Private m_ThirdPartyTypeId As Integer

        ''' <summary>
        ''' The three string fields are set to String.Empty by the constructor and kept non-null by
        ''' the callbacks below. Any other code that assigns them directly should keep that rule.
        ''' </summary>
        <Attributes.DataField("search_identifier")> _
        <DataMember(Name:="SearchIdentifier", EmitDefaultValue:=False)> _
        Protected m_SearchIdentifier As String

        <Attributes.DataField("reference")> _
        <DataMember(Name:="Reference", EmitDefaultValue:=False)> _
        Protected m_Reference As String

        <Attributes.DataField("users_id")> _
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Integer

        <Attributes.DataField("thirdpartystatus_id")> _
        <DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)> _
        Private m_ThirdPartyStatusId As Integer

        ''' <summary>
        ''' The callbacks switch the InsDateTime fields between an empty state and a Nothing state
        ''' through IsEmpty, SetToNothing, IsNothing and SetToEmpty, rather than replacing the
        ''' fields.
        ''' </summary>
        <Attributes.DataField("sent_date")> _
        <DataMember(Name:="SentDate", EmitDefaultValue:=False)> _
        Protected m_SentDate As InsDateTime

        <Attributes.DataField("received_date")> _
        <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)> _
        Protected m_ReceivedDate As InsDateTime

        <Attributes.DataField("requested_in_batch")> _
        <DataMember(Name:="RequestedInBatch", EmitDefaultValue:=False)> _
        Protected m_RequestedInBatch As Boolean

        <Attributes.DataField("system_generated_request")> _
        <DataMember(Name:="SystemGeneratedRequest", EmitDefaultValue:=False)> _
        Protected m_SystemGeneratedRequest As Boolean

        <Attributes.DataField("renewal_preprocess_request")> _
        <DataMember(Name:="RenewalPreProcessRequest", EmitDefaultValue:=False)> _
        Protected m_RenewalPreProcessRequest As Boolean

        <Attributes.DataField("data_webservice_received")> _
        <DataMember(Name:="DataWebserviceReceived", EmitDefaultValue:=False)> _
        Protected m_DataWebserviceReceived As String

        ''' <summary>
        ''' The request, response and violation members carry only a DataMember tag and no DataField
        ''' column name. They travel with the serialized object but do not map to a column of this
        ''' row.
        ''' </summary>
        <DataMember(Name:="DHITransmissionRequest", EmitDefaultValue:=False)> _
        Protected m_DHITransmissionRequest As DHITransmissionRequest

        <DataMember(Name:="DHITransmissionResponse", EmitDefaultValue:=False)> _
        Protected m_DHITransmissionResponse As DHITransmissionResponse

        ''' <summary>
        ''' Excluded from serialization, so it is Nothing on a deserialized instance and is rebuilt
        ''' by the Children getter on first access.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of DHITransmission)

#End Region

#Region "Public Properties"

        Public Property DHITransmissionId() As IdValue
            Get
                If m_DHITransmissionId Is Nothing Then
                    m_DHITransmissionId = New IdValue
                End If
                Return m_DHITransmissionId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_DHITransmissionId, Value, "DHITransmissionId", True)
            End Set
        End Property

        Public Property UnitNum() As Integer
            Get
                Return m_UnitNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UnitNum, Value, "UnitNum", True)
            End Set
        End Property

        Public Property ThirdPartyTypeId() As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ThirdPartyTypeId, Value, "ThirdPartyTypeId", True)
            End Set
        End Property

        Public Property SearchIdentifier() As String
            Get
                Return m_SearchIdentifier
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_SearchIdentifier, Value, "SearchIdentifier", True)
            End Set
        End Property

        Public Property Reference() As String
            Get
                Return m_Reference
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Reference, Value, "Reference", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UsersId, Value, "UsersId", True)
            End Set
        End Property

        Public Property ThirdPartyStatusId() As Integer
            Get
                Return m_ThirdPartyStatusId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ThirdPartyStatusId, Value, "ThirdPartyStatusId", True)
            End Set
        End Property

        Public Property SentDate() As InsDateTime
            Get
                Return m_SentDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_SentDate, Value, "SentDate", True)
            End Set
        End Property

        Public Property ReceivedDate() As InsDateTime
            Get
                Return m_ReceivedDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_ReceivedDate, Value, "ReceivedDate", True)
            End Set
        End Property

        Public Property RequestedInBatch() As Boolean
            Get
                Return m_RequestedInBatch
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_RequestedInBatch, Value, "RequestedInBatch", True)
            End Set
        End Property

        Public Property SystemGeneratedRequest() As Boolean
            Get
                Return m_SystemGeneratedRequest
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_SystemGeneratedRequest, Value, "SystemGeneratedRequest", True)
            End Set
        End Property

        Public Property RenewalPreProcessRequest() As Boolean
            Get
                Return m_RenewalPreProcessRequest
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_RenewalPreProcessRequest, Value, "RenewalPreProcessRequest", True)
            End Set
        End Property

        Public Property DataWebserviceReceived() As String
            Get
                Return m_DataWebserviceReceived
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_DataWebserviceReceived, Value, "DataWebserviceReceived", True)
            End Set
        End Property

        ''' <summary>Holds the request info for the transaction.</summary>
        ''' <returns>DHITransmissionRequest object.</returns>
        Public Property DHITransmissionRequest() As DHITransmissionRequest
            Get
                ' Created on first read and passed through ResetIsChanged before being returned,
                ' so merely reading the property yields a fresh request with its change state
                ' reset. The setter assigns the field directly rather than through SetFieldValue,
                ' and assigning Nothing lets the next read create a new empty instance.
                If m_DHITransmissionRequest Is Nothing Then
                    m_DHITransmissionRequest = New DHITransmissionRequest
                    m_DHITransmissionRequest.ResetIsChanged()
                End If
                Return m_DHITransmissionRequest
            End Get
            Set(ByVal Value As DHITransmissionRequest)
                m_DHITransmissionRequest = Value
            End Set
        End Property

        ''' <summary>Holds the response info for the transaction.</summary>
        ''' <returns>DHITransmissionResponse object.</returns>
        Public Property DHITransmissionResponse() As DHITransmissionResponse
            Get
                ' Same pattern as the request: created on first read with its change state reset,
                ' and assigned directly by the setter.
                If m_DHITransmissionResponse Is Nothing Then
                    m_DHITransmissionResponse = New DHITransmissionResponse
                    m_DHITransmissionResponse.ResetIsChanged()
                End If
                Return m_DHITransmissionResponse
            End Get
            Set(ByVal Value As DHITransmissionResponse)
                m_DHITransmissionResponse = Value
            End Set
        End Property

        ''' <summary>
        ''' Also created on first read, but without a ResetIsChanged call. Its setter goes through
        ''' SetFieldValue with False as the last argument, while every other SetFieldValue call in
        ''' this class passes True.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="DHITransmissionViolation", EmitDefaultValue:=False)>
        Protected m_DHITransmissionViolation As InsCollection(Of DHITransmissionViolation)
        ''' <summary>Holds the errors/violations of the transaction, if there are any.</summary>
        ''' <returns>InsCollection(Of DHITransmissionViolation) object.</returns>
        Public Property DHITransmissionViolation() As InsCollection(Of DHITransmissionViolation)
            Get
                If m_DHITransmissionViolation Is Nothing Then
                    m_DHITransmissionViolation = New InsCollection(Of DHITransmissionViolation)
                End If
                Return m_DHITransmissionViolation
            End Get
            Set(ByVal Value As InsCollection(Of DHITransmissionViolation))
                SetFieldValue(m_DHITransmissionViolation, Value, "DHITransmissionViolation", False)
            End Set
        End Property
#End Region

#Region "Children"

        ''' <summary>
        ''' Built once per instance and cached in m_Children. The registry is constructed from
        ''' MyBase.Children, then three entries are added by name, each with a getter lambda that
        ''' reads the lazily created property and a setter lambda that assigns it. Because the
        ''' getters use those properties, reading a child through this registry creates the request,
        ''' response or violation list if it did not exist.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of DHITransmission)(MyBase.Children)
                    m_Children.Add(Of DHITransmissionRequest)("DHITransmissionRequest", Function(x) x.DHITransmissionRequest, Sub(x, y) x.DHITransmissionRequest = y)
                    m_Children.Add(Of DHITransmissionResponse)("DHITransmissionResponse", Function(x) x.DHITransmissionResponse, Sub(x, y) x.DHITransmissionResponse = y)
                    m_Children.Add(Of InsCollection(Of DHITransmissionViolation))("DHITransmissionViolation", Function(x) x.DHITransmissionViolation, Sub(x, y) x.DHITransmissionViolation = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region "Public Methods"

        ''' <summary>
        ''' Gives new instances the same empty strings the deserialization callback restores, so
        ''' they never start as Nothing. The date fields are left at their own defaults.
        ''' </summary>
        Public Sub New()
            m_SearchIdentifier = String.Empty
            m_Reference = String.Empty
            m_DataWebserviceReceived = String.Empty
        End Sub

        ''' <summary>
        ''' Runs just before writing. Blank strings become Nothing, which EmitDefaultValue:=False
        ''' omits, and empty dates are moved into their Nothing state. Example: Reference = " "
        ''' becomes Nothing, so no Reference element is written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_SearchIdentifier) Then m_SearchIdentifier = Nothing
            If String.IsNullOrWhiteSpace(m_Reference) Then m_Reference = Nothing
            If String.IsNullOrWhiteSpace(m_DataWebserviceReceived) Then m_DataWebserviceReceived = Nothing
            If m_SentDate.IsEmpty Then m_SentDate.SetToNothing()
            If m_ReceivedDate.IsEmpty Then m_ReceivedDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Undoes the callback above once writing finishes: the strings return as String.Empty and
        ''' the dates go back to their empty state. A whitespace-only string comes back as
        ''' String.Empty rather than its original content.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_SearchIdentifier Is Nothing Then m_SearchIdentifier = String.Empty
            If m_Reference Is Nothing Then m_Reference = String.Empty
            If m_DataWebserviceReceived Is Nothing Then m_DataWebserviceReceived = String.Empty
            If m_SentDate.IsNothing Then m_SentDate.SetToEmpty()
            If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' The serializer does not call the constructor, so strings missing from the input are
        ''' Nothing here and dates may arrive in their Nothing state. Each is brought to the same
        ''' empty state that the constructor and OnSerializedMethod leave.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_SearchIdentifier Is Nothing Then m_SearchIdentifier = String.Empty
            If m_Reference Is Nothing Then m_Reference = String.Empty
            If m_DataWebserviceReceived Is Nothing Then m_DataWebserviceReceived = String.Empty
            If m_SentDate.IsNothing Then m_SentDate.SetToEmpty()
            If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
