' Holds one row pairing a catastrophe with a state, mapped to the ClaimCatastropheStateLink table.
' The DataTable attribute names no single key column and instead lists claimcatastrophe_id and
' state_id together as the key, so a row is identified by the pair. Setters go through the
' inherited SetFieldValue. The serialization callbacks drop a blank state description before
' writing and turn a missing one into String.Empty after writing or reading.
Imports Diamond.Common.Attributes

Namespace Objects.Claims

  ''' <summary>
  ''' An InsObject representing claimCatastropheState in the back end of Diamond
  ''' </summary>
  <Serializable()>
  <System.Runtime.Serialization.DataContractAttribute(Name:="ClaimCatastropheState", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <DataTable("connection_company", "ClaimCatastropheStateLink", "", New [String]() {"claimcatastrophe_id", "state_id"})>
  Public Class CatastropheState
    Inherits InsObject

#Region "Fields"
    <DataField("claimcatastrophe_id")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimCatastropheId", EmitDefaultValue:=False)>
    Protected m_ClaimCatastropheId As Integer

    <DataField("state_id")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="StateId", EmitDefaultValue:=False)>
    Protected m_StateId As Integer

    ''' <summary>
    ''' Carries the extra True argument to DataField that the two key fields do not.
    ''' </summary>
    <DataField("state_dscr", True)>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="StateDescription", EmitDefaultValue:=False)>
    Protected m_StateDescription As String

#End Region


#Region "Properties"

    Public Property ClaimCatastropheId As Integer
      Get
        Return Me.m_ClaimCatastropheId
      End Get
      Set(value As Integer)
        SetFieldValue(Me.m_ClaimCatastropheId, value, "ClaimCatastropheId")
      End Set
    End Property

    Public Property StateId As Integer
      Get
        Return Me.m_StateId
      End Get
      Set(value As Integer)
        SetFieldValue(m_StateId, value, "StateId")
      End Set
    End Property

    Public Property StateDescription As String
      Get
        Return Me.m_StateDescription
      End Get
      Set(value As String)
        SetFieldValue(Me.m_StateDescription, value, "StateDescription")
      End Set
    End Property

#End Region

#Region "Serialization"

    <Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
      ' A whitespace-only description is written as absent, and through OnSerializedMethod it
      ' comes back as String.Empty rather than its original spaces.
      If m_StateDescription Is Nothing OrElse m_StateDescription.Trim = String.Empty Then m_StateDescription = Nothing
    End Sub

    <Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)
      If m_StateDescription Is Nothing Then m_StateDescription = String.Empty
    End Sub

    <Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)
      ' Fills a description absent from the input with String.Empty.
      If m_StateDescription Is Nothing Then m_StateDescription = String.Empty
    End Sub

#End Region

  End Class


End Namespace
