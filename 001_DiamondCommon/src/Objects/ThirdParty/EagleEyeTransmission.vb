' Maps one EagleEyeTransmission row to a serializable object that holds transmission details, the
' exchanged XML, a score, and two child collections of requests and reasons. Scalar setters write
' through the inherited SetFieldValue. The two collections are created on first read and are
' registered in the Children property by name, so generic code can get or replace them. The three
' serialization callbacks share the string and date fields. Before writing, blank values become
' Nothing; after writing, and again after reading, Nothing becomes empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Imports Diamond.Common.Objects.Policy

Namespace Objects.ThirdParty
<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataLoader("Connection_Company", "EagleEyeTransmission")> _
<DataTable("Connection_Company", "EagleEyeTransmission", "eagleeyetransmission_id", {"eagleeyetransmission_id"})> _
<KnownType(GetType(EagleEyeTransmissionRequest))>
Partial Public Class EagleEyeTransmission
  Inherits InsPolicyObject

#Region " Public Properties "


  ''' <summary>
  ''' Created lazily by the getter, so a fresh or freshly deserialized object returns a new IdValue
  ''' instead of Nothing. ReferenceEquals keeps any overloaded equality on IdValue out of the check.
  ''' </summary>
  <DataField("eagleeyetransmission_id"), DataMember(Name:="EagleEyeTransmissionId", EmitDefaultValue:=False)> _
  Protected m_EagleEyeTransmissionId As IdValue
  Public Overloads Property EagleEyeTransmissionId As IdValue
    Get
      If ReferenceEquals(Me.m_EagleEyeTransmissionId, Nothing) Then Me.m_EagleEyeTransmissionId = New IdValue
      Return Me.m_EagleEyeTransmissionId
    End Get
    Set(ByVal value As IdValue)
      SetFieldValue(Me.m_EagleEyeTransmissionId, value, "EagleEyeTransmissionId", True)
    End Set
  End Property

  ''' <summary>
  ''' With EmitDefaultValue:=False an integer of 0 is left out of the serialized form and reads back
  ''' as 0, so an unset type, status or user round-trips unchanged.
  ''' </summary>
  <DataField("thirdpartytype_id"), DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)> _
  Private m_ThirdPartyTypeId As Integer
  Public Property ThirdPartyTypeId As Integer
    Get
      Return m_ThirdPartyTypeId
    End Get
    Set(value As Integer)
      SetFieldValue(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
    End Set
  End Property

  <DataField("thirdpartystatus_id"), DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)> _
  Private m_ThirdPartyStatusId As Integer
  Public Property ThirdPartyStatusId As Integer
    Get
      Return m_ThirdPartyStatusId
    End Get
    Set(value As Integer)
      SetFieldValue(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
    End Set
  End Property

  <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
  Private m_UsersId As Integer
  Public Property UsersId As Integer
    Get
      Return m_UsersId
    End Get
    Set(value As Integer)
      SetFieldValue(m_UsersId, value, "UsersId", True)
    End Set
  End Property

  ''' <summary>
  ''' OnSerializing calls SetToNothing on an empty date, treating it like the blank strings, and
  ''' OnSerialized and OnDeserialized call SetToEmpty to undo that.
  ''' </summary>
  <DataField("sent_date"), DataMember(Name:="SentDate", EmitDefaultValue:=False)> _
  Protected m_SentDate As InsDateTime
  Public Property SentDate As InsDateTime
    Get
      Return m_SentDate
    End Get
    Set(ByVal value As InsDateTime)
      SetFieldValue(m_SentDate, value, "SentDate", True)
    End Set
  End Property

  <DataField("received_date"), DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)> _
  Protected m_ReceivedDate As InsDateTime
  Public Property ReceivedDate As InsDateTime
    Get
      Return m_ReceivedDate
    End Get
    Set(ByVal value As InsDateTime)
      SetFieldValue(m_ReceivedDate, value, "ReceivedDate", True)
    End Set
  End Property

  <DataField("system_generated_request"), DataMember(Name:="SystemGeneratedRequest", EmitDefaultValue:=False)> _
  Protected m_SystemGeneratedRequest As Boolean
  Public Property SystemGeneratedRequest As Boolean
    Get
      Return m_SystemGeneratedRequest
    End Get
    Set(ByVal value As Boolean)
      SetFieldValue(m_SystemGeneratedRequest, value, "SystemGeneratedRequest", True)
    End Set
  End Property

  <DataField("export_xml"), DataMember(Name:="ExportXML", EmitDefaultValue:=False)> _
  Protected m_ExportXML As String = String.Empty
  Public Property ExportXML As String
    Get
      Return m_ExportXML
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ExportXML, value, "ExportXML", True)
    End Set
  End Property

  <DataField("import_xml"), DataMember(Name:="ImportXML", EmitDefaultValue:=False)> _
  Protected m_ImportXML As String = String.Empty
  Public Property ImportXML As String
    Get
      Return m_ImportXML
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ImportXML, value, "ImportXML", True)
    End Set
  End Property

  <DataField("transaction_identifier"), DataMember(Name:="TransactionIdentifier", EmitDefaultValue:=False)> _
  Protected m_TransactionIdentifier As String = String.Empty
  Public Property TransactionIdentifier As String
    Get
      Return m_TransactionIdentifier
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_TransactionIdentifier, value, "TransactionIdentifier", True)
    End Set
  End Property

  ''' <summary>
  ''' Unlike the other strings here, this one has no String.Empty initializer. It stays Nothing
  ''' until it is set, or until OnSerialized or OnDeserialized replaces Nothing with an empty
  ''' string.
  ''' </summary>
  <DataField("error_message"), DataMember(Name:="ErrorMessage", EmitDefaultValue:=False)> _
  Protected m_ErrorMessage As String
  Public Property ErrorMessage As String
    Get
      Return m_ErrorMessage
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ErrorMessage, value, "ErrorMessage", True)
    End Set
  End Property

  ''' <summary> Score.</summary>
  <DataField("score"), DataMember(Name:="Score", EmitDefaultValue:=False)>
  Protected m_Score As Short
  ''' <summary>
  ''' A score of 0 is the default, so it is not written and arrives as 0 when read back.
  ''' </summary>
  Public Property Score As Short
    Get
      Return m_Score
    End Get
    Set(ByVal value As Short)
      SetFieldValue(m_Score, value, "Score", True)
    End Set
  End Property

  ''' <summary>
  ''' Carries only DataMember and no DataField, so the collection travels with the serialized object
  ''' but is not mapped to a column of this record's table; generic code reaches it through
  ''' Children.
  ''' </summary>
  <System.Runtime.Serialization.DataMember(Name:="EagleEyeTransmissionRequests", EmitDefaultValue:=False)>
  Protected m_EagleEyeTransmissionRequest As InsCollection(Of EagleEyeTransmissionRequest)
  Public Property EagleEyeTransmissionRequests As InsCollection(Of EagleEyeTransmissionRequest)
    Get
      ' A Nothing collection, including one assigned through the setter, is replaced by an empty
      ' one on the next read.
      If (m_EagleEyeTransmissionRequest Is Nothing) Then m_EagleEyeTransmissionRequest = New InsCollection(Of EagleEyeTransmissionRequest)
      Return m_EagleEyeTransmissionRequest
    End Get
    Set(ByVal value As InsCollection(Of EagleEyeTransmissionRequest))
      ' Assigns directly instead of going through SetFieldValue, unlike the scalar properties.
      m_EagleEyeTransmissionRequest = value
    End Set
  End Property

  <System.Runtime.Serialization.DataMember(Name:="EagleEyeTransmissionReasons", EmitDefaultValue:=False)>
  Protected m_EagleEyeTransmissionReason As InsCollection(Of EagleEyeTransmissionReason)
  Public Property EagleEyeTransmissionReasons As InsCollection(Of EagleEyeTransmissionReason)
    Get
      If (m_EagleEyeTransmissionReason Is Nothing) Then m_EagleEyeTransmissionReason = New InsCollection(Of EagleEyeTransmissionReason)
      Return m_EagleEyeTransmissionReason
    End Get
    Set(ByVal value As InsCollection(Of EagleEyeTransmissionReason))
      m_EagleEyeTransmissionReason = value
    End Set
  End Property


  ''' <summary>
  ''' Built on demand and marked NonSerialized, so after deserialization it is Nothing and the
  ''' getter rebuilds it.
  ''' </summary>
  <NonSerialized>
  Private m_Children As Children(Of EagleEyeTransmission)
  Public Overloads Overrides ReadOnly Property Children As Children
    Get
      If (m_Children Is Nothing) Then
        ' Wraps the base class's Children so entries registered there stay reachable. It then adds
        ' both collections, each with a getter and a setter lambda, so a caller holding only the
        ' name can read or replace the list.
        m_Children = New Children(Of EagleEyeTransmission)(MyBase.Children)
        m_Children.Add(Of InsCollection(Of EagleEyeTransmissionRequest))("EagleEyeTransmissionRequests", Function(x As EagleEyeTransmission) x.EagleEyeTransmissionRequests, Sub(x As EagleEyeTransmission, y As InsCollection(Of EagleEyeTransmissionRequest)) x.EagleEyeTransmissionRequests = y)
        m_Children.Add(Of InsCollection(Of EagleEyeTransmissionReason))("EagleEyeTransmissionReasons", Function(x As EagleEyeTransmission) x.EagleEyeTransmissionReasons, Sub(x As EagleEyeTransmission, y As InsCollection(Of EagleEyeTransmissionReason)) x.EagleEyeTransmissionReasons = y)
      End If
      Return m_Children
    End Get
  End Property

#End Region

#Region " Constructors "


#End Region

#Region "Serialization Handlers"

  ''' <summary>
  ''' Runs just before writing: blank or whitespace strings become Nothing so
  ''' EmitDefaultValue:=False omits them. For example, an ErrorMessage of two spaces is not written
  ''' at all.
  ''' </summary>
  <OnSerializing()>
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    If (String.IsNullOrWhiteSpace(m_TransactionIdentifier)) Then m_TransactionIdentifier = Nothing
    If (String.IsNullOrWhiteSpace(m_ImportXML)) Then m_ImportXML = Nothing
    If (String.IsNullOrWhiteSpace(m_ExportXML)) Then m_ExportXML = Nothing
    If (String.IsNullOrWhiteSpace(m_ErrorMessage)) Then m_ErrorMessage = Nothing
    If (m_SentDate.IsEmpty) Then m_SentDate.SetToNothing()
    If (m_ReceivedDate.IsEmpty) Then m_ReceivedDate.SetToNothing()
  End Sub

  ''' <summary>
  ''' Runs after writing and turns Nothing back into empty on the live object. A whitespace-only
  ''' value such as two spaces therefore comes back as an empty string, not its original text.
  ''' </summary>
  <OnSerialized()>
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    If (m_TransactionIdentifier Is Nothing) Then m_TransactionIdentifier = String.Empty
    If (m_ImportXML Is Nothing) Then m_ImportXML = String.Empty
    If (m_ExportXML Is Nothing) Then m_ExportXML = String.Empty
    If (m_ErrorMessage Is Nothing) Then m_ErrorMessage = String.Empty
    If (m_SentDate.IsNothing) Then m_SentDate.SetToEmpty()
    If (m_ReceivedDate.IsNothing) Then m_ReceivedDate.SetToEmpty()
  End Sub

  ''' <summary>
  ''' Deserialization does not run field initializers, so any omitted string arrives as Nothing.
  ''' This restores the same empty values that the initializers and OnSerialized give.
  ''' </summary>
  <OnDeserialized()>
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    If (m_TransactionIdentifier Is Nothing) Then m_TransactionIdentifier = String.Empty
    If (m_ImportXML Is Nothing) Then m_ImportXML = String.Empty
    If (m_ExportXML Is Nothing) Then m_ExportXML = String.Empty
    If (m_ErrorMessage Is Nothing) Then m_ErrorMessage = String.Empty
    If (m_SentDate.IsNothing) Then m_SentDate.SetToEmpty()
    If (m_ReceivedDate.IsNothing) Then m_ReceivedDate.SetToEmpty()
  End Sub
#End Region
End Class
End Namespace
