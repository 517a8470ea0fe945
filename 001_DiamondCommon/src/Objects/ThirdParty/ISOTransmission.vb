' A record of the ISOTransmission table: the DataLoader and DataTable attributes tie it to the
' Connection_Company connection, with isotransmission_id as the key column, and each field pairs a
' DataField column name with a DataMember contract name. Every scalar setter goes through the
' inherited SetFieldValue. Five child objects are created on first read and registered in a
' Children map, so code that walks children reaches them by name. The three serialization
' callbacks work as a pair around each write and once after each read. They swap blank strings and
' empty dates for Nothing just before writing, so that EmitDefaultValue False leaves them out, and
' they put empty values back afterwards.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Services.MessageHandling
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
''' <summary>
''' ISOTransmission object that matches the structure of the ISOTransmission table. 
''' </summary>
<KnownType(GetType(RCPOSScore)),
 KnownType(GetType(RCPOSScoreSection)),
KnownType(GetType(RCPOSImportedDriver)),
KnownType(GetType(RCPOSImportedVehicle)),
System.Serializable(),
DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
DataLoader("Connection_Company", "ISOTransmission"),
    DataTable("Connection_Company", "ISOTransmission", "isotransmission_id", New String() {"isotransmission_id"})>
Partial Public Class ISOTransmission
    Inherits InsPolicyObject

#Region "Field Declarations"

    ''' <summary>
    ''' Key column named in the DataTable attribute. The getter creates an empty IdValue on demand,
    ''' so this field can stay Nothing until first read.
    ''' </summary>
    <DataField("isotransmission_id")>
    <DataMember(Name:="ISOTransmissionId", EmitDefaultValue:=False)> _
    Protected m_ISOTransmissionId As IdValue
    <DataField("unit_num")>
    <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
    Protected m_UnitNum As Integer
    <DataField("thirdpartytype_id")>
    <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)> _
    Private m_ThirdPartyTypeId As Integer
    <DataField("users_id")>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
    Private m_UsersId As Integer
    <DataField("thirdpartystatus_id")>
    <DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)> _
    Private m_ThirdPartyStatusId As Integer
    <DataField("sent_date")>
    <DataMember(Name:="SentDate", EmitDefaultValue:=False)> _
    Protected m_SentDate As InsDateTime
    <DataField("received_date")>
    <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)> _
    Protected m_ReceivedDate As InsDateTime
    <DataField("export_xml")>
    <DataMember(Name:="ExportXML", EmitDefaultValue:=False)> _
    Protected m_ExportXML As String
    <DataField("import_xml")>
    <DataMember(Name:="ImportXML", EmitDefaultValue:=False)> _
    Protected m_ImportXML As String
    <DataField("error_dscr")>
    <DataMember(Name:="ErrorDscr", EmitDefaultValue:=False)> _
    Protected m_ErrorDscr As String = String.Empty
    <DataField("ordered_address")>
    <DataMember(Name:="OrderedAddress", EmitDefaultValue:=False)> _
    Protected m_OrderedAddress As String = String.Empty
    <DataField("returned_address")>
    <DataMember(Name:="ReturnedAddress", EmitDefaultValue:=False)> _
    Protected m_ReturnedAddress As String = String.Empty
    <DataField("system_generated_request_indicator")>
    <DataMember(Name:="SystemGeneratedRequestIndicator", EmitDefaultValue:=False)>
    Protected m_SystemGeneratedRequestIndicator As Boolean
    <DataField("transaction_status_code")>
    <DataMember(Name:="TransactionStatusCode", EmitDefaultValue:=False)> _
    Protected m_TransactionStatusCode As String = String.Empty
    <DataField("transaction_identifier")>
    <DataMember(Name:="TransactionIdentifier", EmitDefaultValue:=False)> _
    Protected m_TransactionIdentifier As String = String.Empty
    <DataField("claimcontrol_id")>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Private m_ClaimControlId As Integer
    <DataField("async_export_xml")>
    <DataMember(Name:="AsyncExportXML", EmitDefaultValue:=False)> _
    Protected m_AsyncExportXML As String
    <DataField("async_import_xml")>
    <DataMember(Name:="AsyncImportXML", EmitDefaultValue:=False)> _
    Protected m_AsyncImportXML As String
    <DataField("matched_claim_count")>
    <DataMember(Name:="MatchedClaimCount", EmitDefaultValue:=False)> _
    Protected m_MatchedClaimCount As Integer
    ''' <summary>
    ''' Unlike the fields above, this DataField and the one below pass a second argument of True.
    ''' </summary>
    <DataField("version_id", True)>
    <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
    Private m_VersionId As Integer
    <DataField("claim_number", True)>
    <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
    Private m_ClaimNumber As String = String.Empty
    ''' <summary>
    ''' Has a DataMember but no DataField, so this class does not map it to a column of its own. It
    ''' is filled by whatever sets the Status property.
    ''' </summary>
    <DataMember(Name:="Status", EmitDefaultValue:=False)> _
    Private m_Status As String = String.Empty
    ''' <summary>
    ''' Neither this field nor the next has a DataField. Both hold child objects that are created
    ''' lazily by their properties and listed in Children.
    ''' </summary>
    <DataMember(Name:="RCPOSScore", EmitDefaultValue:=False)> _
    Protected m_RCPOSScore As RCPOSScore
    <DataMember(Name:="CoverageVerifierMatchScoreReason", EmitDefaultValue:=False)> _
    Protected m_CoverageVerifierMatchScoreReason As ISOCoverageVerifierMatchScoreReason

    ''' <summary>
    ''' Has no DataMember and is marked NonSerialized, so neither serializer carries it. After
    ''' deserialization it is Nothing, and the Children getter rebuilds it on its next call.
    ''' </summary>
    <NonSerialized()> Private m_Children As Children(Of ISOTransmission)

#End Region

#Region "Properties"

    Public Property ISOTransmissionId() As IdValue
        Get
            ' Assigns the new IdValue straight to the field rather than through SetFieldValue, so
            ' merely reading the property goes through no setter.
            If m_ISOTransmissionId Is Nothing Then m_ISOTransmissionId = New IdValue()
            Return m_ISOTransmissionId
        End Get
        Set(ByVal value As IdValue)
            ' Every scalar setter in this class passes True as the last argument. The three
            ' collection setters pass False.
            SetFieldValue(m_ISOTransmissionId, value, "ISOTransmissionId", True)
        End Set
    End Property
    Public Property UnitNum() As Integer
        Get
            Return m_UnitNum
        End Get
        Set(value As Integer)
            ' Visual Basic ignores case, so Value here is the setter's value parameter.
            SetFieldValue(m_UnitNum, Value, "UnitNum", True)
        End Set
    End Property
    Public Property ThirdPartyTypeId() As Integer
        Get
            Return m_ThirdPartyTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
        End Set
    End Property
    Public Property UsersId() As Integer
        Get
            Return m_UsersId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_UsersId, value, "UsersId", True)
        End Set
    End Property
    Public Property ThirdPartyStatusId() As Integer
        Get
            Return m_ThirdPartyStatusId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
        End Set
    End Property
    Public Property SentDate() As InsDateTime
        Get
            Return m_SentDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_SentDate, value, "SentDate", True)
        End Set
    End Property
    Public Property ReceivedDate() As InsDateTime
        Get
            Return m_ReceivedDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_ReceivedDate, value, "ReceivedDate", True)
        End Set
    End Property
    Public Property ExportXML() As String
        Get
            Return m_ExportXML
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ExportXML, value, "ExportXML", True)
        End Set
    End Property
    Public Property ImportXML() As String
        Get
            Return m_ImportXML
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ImportXML, value, "ImportXML", True)
        End Set
    End Property
    Public Property ErrorDscr() As String
        Get
            Return m_ErrorDscr
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ErrorDscr, value, "ErrorDscr", True)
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
    Public Property ReturnedAddress() As String
        Get
            Return m_ReturnedAddress
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ReturnedAddress, value, "ReturnedAddress", True)
        End Set
    End Property
    Public Property SystemGeneratedRequestIndicator As Boolean
        Get
            Return m_SystemGeneratedRequestIndicator
        End Get
        Set(value As Boolean)
            SetFieldValue(m_SystemGeneratedRequestIndicator, value, "SystemGeneratedRequestIndicator", True)
        End Set
    End Property
    Public Property TransactionStatusCode As String
        Get
            Return m_TransactionStatusCode
        End Get
        Set(value As String)
            SetFieldValue(m_TransactionStatusCode, value, "TransactionStatusCode", True)
        End Set
    End Property
    Public Property TransactionIdentifier As String
        Get
            Return m_TransactionIdentifier
        End Get
        Set(value As String)
            SetFieldValue(m_TransactionIdentifier, value, "TransactionIdentifier", True)
        End Set
    End Property
    Public Property ClaimControlId As Integer
        Get
            Return m_ClaimControlId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
        End Set
    End Property
    Public Property AsyncExportXML As String
        Get
            Return m_AsyncExportXML
        End Get
        Set(value As String)
            SetFieldValue(m_AsyncExportXML, value, "AsyncExportXML", True)
        End Set
    End Property
    Public Property AsyncImportXML As String
        Get
            Return m_AsyncImportXML
        End Get
        Set(value As String)
            SetFieldValue(m_AsyncImportXML, value, "AsyncImportXML", True)
        End Set
    End Property
    Public Property MatchedClaimCount As Integer
        Get
            Return m_MatchedClaimCount
        End Get
        Set(value As Integer)
            SetFieldValue(m_MatchedClaimCount, value, "MatchedClaimCount", True)
        End Set
    End Property
    ''' <summary>
    ''' This field is loaded from Connection_Company.ISOTransmission with joins to two additional tables.  The additional join tables are Connection_Company.ISOTransmission_Units and Connection_Company.ISOTransmission_Segments.  The last row based on the joins in the ISOTransmission, ISOTransmission_Units, and ISOTransmission_Segments for each specific claim number will populate the field for VersionId.
    ''' </summary>
    ''' <value>An integer value containing the record version id for the ISOTransmission record</value>
    ''' <returns>An integer value containing the record version id for the ISOTransmission record</returns>    
    Public Property VersionId As Integer
        Get
            Return m_VersionId
        End Get
        Set(value As Integer)
            SetFieldValue(m_VersionId, value, "VersionId", True)
        End Set
    End Property
    ''' <summary>
    ''' This field is loaded from Connection_Company.ISOTransmission_Units on the last record grouped by the claim number.
    ''' </summary>
    ''' <value>A string value containing the claim number for the ISOTransmission record</value>
    ''' <returns>A string value containing the claim number for the ISOTransmission record</returns>
    Public Property ClaimNumber As String
        Get
            Return m_ClaimNumber
        End Get
        Set(value As String)
            SetFieldValue(m_ClaimNumber, value, "ClaimNumber", True)
        End Set
    End Property
    ''' <summary>
    ''' This field is loaded from a concatenation of all ISOTransmission_Segments.status_code for all records joined to the ISOTransmission.  
    ''' The status on the last joined record based on the joins in the ISOTransmission, ISOTransmission_Units, and ISOTransmission_Segments
    ''' for each specific claim number will populate the field for Status.
    ''' </summary>
    ''' <value>A string value containing the concatenated status codes</value>
    ''' <returns>A string value containing the concatenated status codes</returns>
    Public Property Status As String
        Get
            Return m_Status
        End Get
        Set(value As String)
            SetFieldValue(m_Status, value, "Status", True)
        End Set
    End Property

    ''' <summary>
    ''' Contains the lazy loaded child object for the ISOTransmission record
    ''' </summary>
    ''' <value>An ISOTransmission_RCPOSScore object</value>
    ''' <returns>An ISOTransmission_RCPOSScore object</returns>
    Public Property RCPOSScore As RCPOSScore
        Get
            ' The score is created on first read, so callers never receive Nothing, even for a
            ' record that was loaded without one.
            If m_RCPOSScore Is Nothing Then
                m_RCPOSScore = New RCPOSScore()
                ' Resets the change state of the placeholder just created, so the object reached
                ' only by reading the property starts unchanged.
                m_RCPOSScore.ResetIsChanged()
            End If
            Return m_RCPOSScore
        End Get
        Set(value As RCPOSScore)
            ' Assigns directly, skipping SetFieldValue, unlike the collection setters. Setting
            ' Nothing is allowed; the next read then creates a fresh score.
            m_RCPOSScore = value
        End Set
    End Property

    ''' <summary>
    ''' Declared beside its property rather than in the field region. It has no DataField, so it is
    ''' no column of this table and is carried only by the data contract.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="RCPOSScoreSection", EmitDefaultValue:=False)>
    Protected m_RCPOSScoreSection As InsCollection(Of RCPOSScoreSection)
    ''' <summary>
    ''' Contains the lazy loaded ISOTransmission_RCPOSScoreSection child collection object for the ISOTransmission record
    ''' </summary>
    ''' <value>An InsCollection(Of ISOTransmission_RCPOSScoreSection) object</value>
    ''' <returns>An InsCollection(Of ISOTransmission_RCPOSScoreSection) object</returns>
    Public Property RCPOSScoreSection As InsCollection(Of RCPOSScoreSection)
        Get
            ' An empty collection is created on first read, so code can add sections without a
            ' null check.
            If m_RCPOSScoreSection Is Nothing Then m_RCPOSScoreSection = New InsCollection(Of RCPOSScoreSection)()
            Return m_RCPOSScoreSection
        End Get
        Set(value As InsCollection(Of RCPOSScoreSection))
            ' Passes False to SetFieldValue, where the scalar setters pass True.
            SetFieldValue(m_RCPOSScoreSection, value, "RCPOSScoreSection", False)
        End Set
    End Property

    Public Property CoverageVerifierMatchScoreReason As ISOCoverageVerifierMatchScoreReason
        Get
            ' Same lazy pattern as RCPOSScore: a reason object is created on first read and its
            ' change state is reset at once.
            If m_CoverageVerifierMatchScoreReason Is Nothing Then
                m_CoverageVerifierMatchScoreReason = New ISOCoverageVerifierMatchScoreReason()
                m_CoverageVerifierMatchScoreReason.ResetIsChanged()
            End If
            Return m_CoverageVerifierMatchScoreReason
        End Get
        Set(value As ISOCoverageVerifierMatchScoreReason)
            ' Direct assignment with no SetFieldValue call, matching the RCPOSScore setter.
            m_CoverageVerifierMatchScoreReason = value
        End Set
    End Property


    <System.Runtime.Serialization.DataMember(Name:="RCPOSImportedDriver", EmitDefaultValue:=False)>
    Protected m_RCPOSImportedDriver As InsCollection(Of RCPOSImportedDriver)
    ''' <summary>
    ''' Contains the lazy loaded ISOTransmission_RCPOSImportedDriver child collection object for the ISOTransmission record
    ''' </summary>
    ''' <value>An InsCollection(Of ISOTransmission_RCPOSImportedDriver) object</value>
    ''' <returns>An InsCollection(Of ISOTransmission_RCPOSImportedDriver) object</returns>
    Public Property RCPOSImportedDriver As InsCollection(Of RCPOSImportedDriver)
        Get
            ' Lazily creates an empty driver collection, so reading the property never returns
            ' Nothing.
            If m_RCPOSImportedDriver Is Nothing Then m_RCPOSImportedDriver = New InsCollection(Of RCPOSImportedDriver)()
            Return m_RCPOSImportedDriver
        End Get
        Set(value As InsCollection(Of RCPOSImportedDriver))
            ' Replaces the whole driver collection through SetFieldValue with False, like the
            ' other collection setters.
            SetFieldValue(m_RCPOSImportedDriver, value, "RCPOSImportedDriver", False)
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="RCPOSImportedVehicle", EmitDefaultValue:=False)>
    Protected m_RCPOSImportedVehicle As InsCollection(Of RCPOSImportedVehicle)
    ''' <summary>
    ''' Contains the lazy loaded ISOTransmission_RCPOSImportedVehicle child collection object for the ISOTransmission record
    ''' </summary>
    ''' <value>An InsCollection(Of ISOTransmission_RCPOSImportedVehicle) object</value>
    ''' <returns>An InsCollection(Of ISOTransmission_RCPOSImportedVehicle) object</returns>
    Public Property RCPOSImportedVehicle As InsCollection(Of RCPOSImportedVehicle)
        Get
            ' Lazily creates an empty vehicle collection, following the same rule as the driver
            ' collection.
            If m_RCPOSImportedVehicle Is Nothing Then m_RCPOSImportedVehicle = New InsCollection(Of RCPOSImportedVehicle)()
            Return m_RCPOSImportedVehicle
        End Get
        Set(value As InsCollection(Of RCPOSImportedVehicle))
            SetFieldValue(m_RCPOSImportedVehicle, value, "RCPOSImportedVehicle", False)
        End Set
    End Property

    ''' <summary>
    ''' Builds the child map once per instance and caches it in m_Children.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Children
        Get
            If (m_Children Is Nothing) Then
                ' Passing MyBase.Children to the constructor lets the map start from the base
                ' class's children before this class adds its own.
                m_Children = New Children(Of ISOTransmission)(MyBase.Children)

                ' Each Add takes a name, a getter lambda and a setter lambda. The getters call the
                ' lazy properties, so reading a child through this map creates it if it is
                ' missing. The order is score, drivers, vehicles, score sections, then match score
                ' reason.
                With m_Children
                    .Add(Of RCPOSScore)("RCPOSScore", Function(x) x.RCPOSScore, Sub(x, y) x.RCPOSScore = y)
                    .Add(Of InsCollection(Of RCPOSImportedDriver))("RCPOSImportedDriver",
                    Function(x) x.RCPOSImportedDriver, Sub(x, y) x.RCPOSImportedDriver = y)
                    .Add(Of InsCollection(Of RCPOSImportedVehicle))("RCPOSImportedVehicle",
                    Function(x) x.RCPOSImportedVehicle, Sub(x, y) x.RCPOSImportedVehicle = y)
                    .Add(Of InsCollection(Of RCPOSScoreSection))("RCPOSScoreSection",
                    Function(x) x.RCPOSScoreSection, Sub(x, y) x.RCPOSScoreSection = y)
                    .Add(Of ISOCoverageVerifierMatchScoreReason)("CoverageVerifierMatchScoreReason",
                         Function(x) x.CoverageVerifierMatchScoreReason,
                         Sub(x, y) x.CoverageVerifierMatchScoreReason = y)
                End With
            End If

            ' Later calls return the cached map, so the five entries are added only once.
            Return m_Children
        End Get
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Runs just before the object is written. Whitespace-only or empty strings become Nothing, so
    ''' EmitDefaultValue False leaves them out of the output. For example, an ExportXML of three
    ''' spaces becomes Nothing and is not written.
    ''' </summary>
    <OnSerializing>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Only the two XML fields, the two async XML fields, TransactionStatusCode and
        ' TransactionIdentifier are blanked here. ErrorDscr, the two address fields, ClaimNumber
        ' and Status keep their empty strings and are still written.
        If String.IsNullOrWhiteSpace(m_ExportXML) Then m_ExportXML = Nothing
        If String.IsNullOrWhiteSpace(m_ImportXML) Then m_ImportXML = Nothing
        If String.IsNullOrWhiteSpace(m_AsyncExportXML) Then m_AsyncExportXML = Nothing
        If String.IsNullOrWhiteSpace(m_AsyncImportXML) Then m_AsyncImportXML = Nothing
        If String.IsNullOrWhiteSpace(m_TransactionStatusCode) Then m_TransactionStatusCode = Nothing
        If String.IsNullOrWhiteSpace(m_TransactionIdentifier) Then m_TransactionIdentifier = Nothing
        ' Dates with IsEmpty set are switched to their Nothing state before the write, matching
        ' the string handling above.
        If m_SentDate.IsEmpty Then m_SentDate.SetToNothing()
        If m_ReceivedDate.IsEmpty Then m_ReceivedDate.SetToNothing()
    End Sub

    ''' <summary>
    ''' Runs after the write and undoes the blanking. Any of the six strings left as Nothing becomes
    ''' String.Empty. In the example above, the three-space ExportXML ends up as an empty string,
    ''' not as its original spaces.
    ''' </summary>
    <OnSerialized>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If (m_ExportXML Is Nothing) Then m_ExportXML = String.Empty
        If (m_ImportXML Is Nothing) Then m_ImportXML = String.Empty
        If (m_AsyncExportXML Is Nothing) Then m_AsyncExportXML = String.Empty
        If (m_AsyncImportXML Is Nothing) Then m_AsyncImportXML = String.Empty
        If (m_TransactionStatusCode Is Nothing) Then m_TransactionStatusCode = String.Empty
        If (m_TransactionIdentifier Is Nothing) Then m_TransactionIdentifier = String.Empty
        ' Dates put into the Nothing state before the write are set back to empty, so in-memory
        ' code after serialization sees the same empty date as before.
        If m_SentDate.IsNothing Then m_SentDate.SetToEmpty()
        If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
    End Sub

    ''' <summary>
    ''' The data contract serializer builds objects without running constructors or field
    ''' initializers. Members that were left out of the input therefore arrive as Nothing, and this
    ''' callback turns the same six strings and two dates back into empty values.
    ''' </summary>
    <OnDeserialized>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If (m_ExportXML Is Nothing) Then m_ExportXML = String.Empty
        If (m_ImportXML Is Nothing) Then m_ImportXML = String.Empty
        If (m_AsyncExportXML Is Nothing) Then m_AsyncExportXML = String.Empty
        If (m_AsyncImportXML Is Nothing) Then m_AsyncImportXML = String.Empty
        If (m_TransactionStatusCode Is Nothing) Then m_TransactionStatusCode = String.Empty
        If (m_TransactionIdentifier Is Nothing) Then m_TransactionIdentifier = String.Empty
        ' The same date restoring as after a write, so a record read from the wire and one just
        ' written end with matching empty dates.
        If m_SentDate.IsNothing Then m_SentDate.SetToEmpty()
        If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
    End Sub

#End Region

End Class
End Namespace
