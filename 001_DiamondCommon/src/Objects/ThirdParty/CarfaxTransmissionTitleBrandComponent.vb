' Maps one row of the CarfaxTransmissionTitleBrandComponent table onto an InsObject that can also
' be sent as a data contract. Each row is a title brand with its first and last issue dates and
' state ids. Every setter hands its field to the inherited SetFieldValue instead of assigning it
' directly. The serialization callbacks swap a blank TitleBrand for Nothing while writing and back
' to String.Empty afterwards, so the property reads as Nothing only during a write.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

''' <summary>
''' The two column names after the table name are carfaxtransmission_id and
''' carfaxtransmissiontitlebrandcomponent_num, the same columns the first two fields map to.
''' </summary>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), _
Attributes.DataTable("Connection_Company", "CarfaxTransmissionTitleBrandComponent", "", "carfaxtransmission_id", "carfaxtransmissiontitlebrandcomponent_num"), _
Attributes.DataLoader("Connection_Company", "CarfaxTransmissionTitleBrandComponent")> _
Public Class CarfaxTransmissionTitleBrandComponent
  Inherits InsObject

#Region "Variable Declarations"
  ''' <summary>
  ''' With EmitDefaultValue False, a Nothing IdValue is left out of the serialized output.
  ''' </summary>
  <DataMember(name:="CarfaxTransmissionId", EmitDefaultValue:=False), Attributes.DataField("carfaxtransmission_id")> _
  Protected m_CarfaxTransmissionId As IdValue
  <DataMember(name:="CarfaxTransmissionTitleBrandComponentNum", EmitDefaultValue:=False), Attributes.DataField("carfaxtransmissiontitlebrandcomponent_num")> _
  Protected m_CarfaxTransmissionTitleBrandComponentNum As Integer
  <DataMember(name:="TitleBrand", EmitDefaultValue:=False), Attributes.DataField("title_brand")> _
  Protected m_TitleBrand As String = String.Empty
  ''' <summary>
  ''' The 1800-01-01 starting value is not the Date default, so EmitDefaultValue False still writes
  ''' it. A member missing from the input is not reset to it, because deserialization does not run
  ''' field initializers.
  ''' </summary>
  <DataMember(name:="FirstIssueDate", EmitDefaultValue:=False), Attributes.DataField("first_issue_date")> _
  Protected m_FirstIssueDate As Date = New Date(1800, 1, 1)
  <DataMember(name:="FirstIssueStateId", EmitDefaultValue:=False), Attributes.DataField("first_issue_state_id")> _
  Protected m_FirstIssueStateId As Integer
  <DataMember(name:="LastIssueDate", EmitDefaultValue:=False), Attributes.DataField("last_issue_date")> _
  Protected m_LastIssueDate As Date = New Date(1800, 1, 1)
  <DataMember(name:="LastIssueStateId", EmitDefaultValue:=False), Attributes.DataField("last_issue_state_id")> _
  Protected m_LastIssueStateId As Integer
  <DataMember(name:="PCAddedDate", EmitDefaultValue:=False), Attributes.DataField("pcadded_date")> _
  Protected m_PCAddedDate As Date = New Date(1800, 1, 1)
#End Region

#Region "Properties"
  Public Property CarfaxTransmissionId As IdValue
    Get
      ' Creating the IdValue on first read means callers never get Nothing, even after
      ' deserializing data that lacked this member; the new instance is stored directly, not
      ' through SetFieldValue.
      If m_CarfaxTransmissionId Is Nothing Then
        m_CarfaxTransmissionId = New IdValue
      End If
      Return m_CarfaxTransmissionId
    End Get
    Set(value As IdValue)
      SetFieldValue(m_CarfaxTransmissionId, value, "CarfaxTransmissionId", True)
    End Set
  End Property

  Public Property CarfaxTransmissionTitleBrandComponentNum As Integer
    Get
      Return m_CarfaxTransmissionTitleBrandComponentNum
    End Get
    Set(value As Integer)
      SetFieldValue(m_CarfaxTransmissionTitleBrandComponentNum, value, "CarfaxTransmissionTitleBrandComponentNum", True)
    End Set
  End Property

  Public Property TitleBrand As String
    Get
      Return m_TitleBrand
    End Get
    Set(value As String)
      SetFieldValue(m_TitleBrand, value, "TitleBrand", True)
    End Set
  End Property

  Public Property FirstIssueDate As Date
    Get
      Return m_FirstIssueDate
    End Get
    Set(value As Date)
      SetFieldValue(m_FirstIssueDate, value, "FirstIssueDate", True)
    End Set
  End Property

  Public Property FirstIssueStateId As Integer
    Get
      Return m_FirstIssueStateId
    End Get
    Set(value As Integer)
      SetFieldValue(m_FirstIssueStateId, value, "FirstIssueStateId", True)
    End Set
  End Property

  Public Property LastIssueDate As Date
    Get
      Return m_LastIssueDate
    End Get
    Set(value As Date)
      SetFieldValue(m_LastIssueDate, value, "LastIssueDate", True)
    End Set
  End Property

  Public Property LastIssueStateId As Integer
    Get
      Return m_LastIssueStateId
    End Get
    Set(value As Integer)
      SetFieldValue(m_LastIssueStateId, value, "LastIssueStateId", True)
    End Set
  End Property

  Public Property PCAddedDate As Date
    Get
      Return m_PCAddedDate
    End Get
    Set(value As Date)
      SetFieldValue(m_PCAddedDate, value, "PCAddedDate", True)
    End Set
  End Property
#End Region

#Region "Serialization Event Handlers"
  'This region must be identical in all classes/structures
  <OnSerializing()> _
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    ' Turning an empty or whitespace-only brand into Nothing lets EmitDefaultValue False drop the
    ' member; for example "  " is not written, and reads as String.Empty once OnSerializedMethod
    ' runs.
    If String.IsNullOrWhiteSpace(m_TitleBrand) Then m_TitleBrand = Nothing
  End Sub

  <OnSerialized()> _
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    ' Restores String.Empty after writing so the live object does not keep the Nothing set by
    ' OnSerializingMethod.
    If m_TitleBrand Is Nothing Then m_TitleBrand = String.Empty
  End Sub

  <OnDeserialized()> _
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    ' A TitleBrand absent from the input leaves the field Nothing, since initializers do not run
    ' on deserialization; this puts the empty-string default back.
    If m_TitleBrand Is Nothing Then m_TitleBrand = String.Empty
  End Sub

#End Region


End Class 'CarfaxTransmissionTitleBrandComponent

End Namespace 'ThirdParty
