' Holds one lookup row pairing a mismatch alert type with a description and a message, identified
' by a lazily created IdValue, with setters writing through the inherited SetFieldValue. The three
' strings follow a set cycle: blank values become Nothing before writing so they are omitted, they
' return to empty afterwards, and Nothing from a read payload is replaced with empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Imports Diamond.Common.Objects.Policy
Namespace Objects.ThirdParty
<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataLoader("Connection_Company", "TransUnionMismatchLookup")> _
<DataTable("Connection_Company", "TransUnionMismatchLookupId", "mismatchalerttype", {"transuniontransmission_id", "TransUnionMismatchLookup_Id"})> _
Public Class TransUnionMismatchLookup
  Inherits InsObject

#Region " Public Properties "


  <DataField("transunionmismatchlookupid"), DataMember(Name:="TransUnionMismatchLookupId", EmitDefaultValue:=False)> _
  Protected m_TransUnionMismatchLookupId As IdValue
  ''' <summary>
  ''' The getter creates the IdValue on first read, so callers never receive Nothing, even after
  ''' assigning Nothing.
  ''' </summary>
  Public Overloads Property TransUnionMismatchLookupId As IdValue
    Get
      If ReferenceEquals(Me.m_TransUnionMismatchLookupId, Nothing) Then Me.m_TransUnionMismatchLookupId = New IdValue
      Return Me.m_TransUnionMismatchLookupId
    End Get
    Set(ByVal value As IdValue)
      SetFieldValue(Me.m_TransUnionMismatchLookupId, value, "TransUnionMismatchLookupId", True)
    End Set
  End Property

  <DataField("mismatchalerttype"), DataMember(Name:="MisMatchAlertType", EmitDefaultValue:=False)> _
  Protected m_MisMatchAlertType As String = String.Empty
  Public Property MisMatchAlertType As String
    Get
      Return m_MisMatchAlertType
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_MisMatchAlertType, value, "MisMatchAlertType", True)
    End Set
  End Property

  <DataField("dscr"), DataMember(Name:="Dscr", EmitDefaultValue:=False)> _
  Protected m_Dscr As String = String.Empty
  Public Property Dscr As String
    Get
      Return m_Dscr
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_Dscr, value, "Dscr", True)
    End Set
  End Property

  <DataField("message"), DataMember(Name:="Message", EmitDefaultValue:=False)> _
  Protected m_Message As String = String.Empty
  Public Property Message As String
    Get
      Return m_Message
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_Message, value, "Message", True)
    End Set
  End Property

  ''' <summary>
  ''' The starting value differs from DateTime's default, so it is written unless it is set to that
  ''' default. OnDeserializedMethod leaves this field alone, so a payload without it yields
  ''' DateTime's default.
  ''' </summary>
  <DataField("pcadded_date"), DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> _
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

  <OnSerializing()>
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    ' Whitespace counts as blank, so a Dscr made of spaces is omitted and, after OnSerialized,
    ' reads as an empty string on this object.
    If (String.IsNullOrWhiteSpace(m_MisMatchAlertType)) Then m_MisMatchAlertType = Nothing
    If (String.IsNullOrWhiteSpace(m_Dscr)) Then m_Dscr = Nothing
    If (String.IsNullOrWhiteSpace(m_Message)) Then m_Message = Nothing
  End Sub

  <OnSerialized()>
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    If (m_MisMatchAlertType Is Nothing) Then m_MisMatchAlertType = String.Empty
    If (m_Dscr Is Nothing) Then m_Dscr = String.Empty
    If (m_Message Is Nothing) Then m_Message = String.Empty
  End Sub

  ''' <summary>
  ''' Needed because deserialization skips field initializers, which leaves omitted strings as
  ''' Nothing.
  ''' </summary>
  <OnDeserialized()>
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    If (m_MisMatchAlertType Is Nothing) Then m_MisMatchAlertType = String.Empty
    If (m_Dscr Is Nothing) Then m_Dscr = String.Empty
    If (m_Message Is Nothing) Then m_Message = String.Empty
  End Sub
#End Region

End Class
End Namespace
