' Represents one reason row held in EagleEyeTransmission's reasons collection, identified by the
' transmission id together with a reason number. Every descriptive value, such as code,
' relativity, raw score and rank, is kept as a string, and every setter writes through the
' inherited SetFieldValue. Before writing, the serialization callbacks turn blank CodeType, Code
' and Relativity into Nothing, and they turn them back to empty afterwards. OnDeserialized
' replaces Nothing with empty for all eight string fields.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Namespace Objects.ThirdParty
<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataLoader("Connection_Company", "EagleEyeTransmissionReason")> _
<DataTable("Connection_Company", "EagleEyeTransmissionReason", "", {"eagleeyetransmission_id", "eagleeyetransmissionreason_num"})>
Public Class EagleEyeTransmissionReason
  Inherits InsObject

#Region " Public Properties "


  <DataField("eagleeyetransmission_id"), DataMember(Name:="EagleEyeTransmissionId", EmitDefaultValue:=False)>
  Protected m_EagleEyeTransmissionId As IdValue
  ''' <summary>
  ''' Lazily created like the parent's id, so reading it never yields Nothing, even after Nothing
  ''' was assigned.
  ''' </summary>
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
  ''' Together with the transmission id this number makes up the key, so two reasons under one
  ''' transmission need different numbers.
  ''' </summary>
  <DataField("eagleeyetransmissionreason_num"), DataMember(Name:="EagleEyeTransmissionReasonNum", EmitDefaultValue:=False)>
  Protected m_EagleEyeTransmissionReasonNum As Integer
  Public Property EagleEyeTransmissionReasonNum As Integer
    Get
      Return m_EagleEyeTransmissionReasonNum
    End Get
    Set(ByVal value As Integer)
      SetFieldValue(m_EagleEyeTransmissionReasonNum, value, "EagleEyeTransmissionReasonNum", True)
    End Set
  End Property

  <DataField("code_type"), DataMember(Name:="CodeType", EmitDefaultValue:=False)>
  Protected m_CodeType As String = String.Empty
  Public Property CodeType As String
    Get
      Return m_CodeType
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_CodeType, value, "CodeType", True)
    End Set
  End Property

  <DataField("code"), DataMember(Name:="Code", EmitDefaultValue:=False)>
  Protected m_Code As String = String.Empty
  Public Property Code As String
    Get
      Return m_Code
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_Code, value, "Code", True)
    End Set
  End Property

  ''' <summary>
  ''' Relativity, raw score and rank are held as text, so no parsing or rounding happens in this
  ''' class.
  ''' </summary>
  <DataField("relativity"), DataMember(Name:="Relativity", EmitDefaultValue:=False)>
  Protected m_Relativity As String = String.Empty
  Public Property Relativity As String
    Get
      Return m_Relativity
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_Relativity, value, "Relativity", True)
    End Set
  End Property

  ''' <summary>
  ''' OnSerializing does not clear this field, so an empty RawScore is still written as an empty
  ''' value. The same holds for ScoreInfluence, ReasonRank, ElementValue and ElementName.
  ''' </summary>
  <DataField("raw_score"), DataMember(Name:="RawScore", EmitDefaultValue:=False)>
  Protected m_RawScore As String = String.Empty
  Public Property RawScore As String
    Get
      Return m_RawScore
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_RawScore, value, "RawScore", True)
    End Set
  End Property

  <DataField("score_influence"), DataMember(Name:="ScoreInfluence", EmitDefaultValue:=False)>
  Protected m_ScoreInfluence As String = String.Empty
  Public Property ScoreInfluence As String
    Get
      Return m_ScoreInfluence
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ScoreInfluence, value, "ScoreInfluence", True)
    End Set
  End Property

  <DataField("reason_rank"), DataMember(Name:="ReasonRank", EmitDefaultValue:=False)>
  Protected m_ReasonRank As String = String.Empty
  Public Property ReasonRank As String
    Get
      Return m_ReasonRank
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ReasonRank, value, "ReasonRank", True)
    End Set
  End Property

  <DataField("element_value"), DataMember(Name:="ElementValue", EmitDefaultValue:=False)>
  Protected m_ElementValue As String = String.Empty
  Public Property ElementValue As String
    Get
      Return m_ElementValue
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ElementValue, value, "ElementValue", True)
    End Set
  End Property

  <DataField("element_name"), DataMember(Name:="ElementName", EmitDefaultValue:=False)>
  Protected m_ElementName As String = String.Empty
  Public Property ElementName As String
    Get
      Return m_ElementName
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ElementName, value, "ElementName", True)
    End Set
  End Property

  ''' <summary>
  ''' The starting value is not DateTime's default, so EmitDefaultValue:=False does not drop it.
  ''' Because initializers don't run on deserialization and OnDeserialized leaves this field alone,
  ''' a payload without it reads back as DateTime's default instead of this starting value.
  ''' </summary>
  <DataField("pcadded_date"), DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
  Protected m_PCAddedDate As DateTime = New Date(1800, 1, 1)
  Public Property PCAddedDate As DateTime
    Get
      Return m_PCAddedDate
    End Get
    Set(ByVal value As DateTime)
      SetFieldValue(m_PCAddedDate, value, "PCAddedDate", True)
    End Set
  End Property

#End Region

#Region " Constructors "


#End Region

#Region "Serialization Handlers"

  ''' <summary>
  ''' Only these three strings are turned into Nothing when blank, so only they are omitted from the
  ''' output when empty or whitespace.
  ''' </summary>
  <OnSerializing()>
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    If (String.IsNullOrWhiteSpace(m_CodeType)) Then m_CodeType = Nothing
    If (String.IsNullOrWhiteSpace(m_Code)) Then m_Code = Nothing
    If (String.IsNullOrWhiteSpace(m_Relativity)) Then m_Relativity = Nothing
  End Sub

  ''' <summary>
  ''' Puts the three fields back to empty once writing is done. A value made only of spaces comes
  ''' back as an empty string.
  ''' </summary>
  <OnSerialized()>
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    If (m_CodeType Is Nothing) Then m_CodeType = String.Empty
    If (m_Code Is Nothing) Then m_Code = String.Empty
    If (m_Relativity Is Nothing) Then m_Relativity = String.Empty
  End Sub

  ''' <summary>
  ''' Omitted members arrive as Nothing. All string fields are reset to empty here.
  ''' </summary>
  <OnDeserialized()>
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    If (m_CodeType Is Nothing) Then m_CodeType = String.Empty
    If (m_Code Is Nothing) Then m_Code = String.Empty
    If (m_Relativity Is Nothing) Then m_Relativity = String.Empty
    If (m_RawScore Is Nothing) Then m_RawScore = String.Empty
    If (m_ScoreInfluence Is Nothing) Then m_ScoreInfluence = String.Empty
    If (m_ReasonRank Is Nothing) Then m_ReasonRank = String.Empty
    If (m_ElementValue Is Nothing) Then m_ElementValue = String.Empty
    If (m_ElementName Is Nothing) Then m_ElementName = String.Empty
  End Sub
#End Region

End Class
End Namespace
