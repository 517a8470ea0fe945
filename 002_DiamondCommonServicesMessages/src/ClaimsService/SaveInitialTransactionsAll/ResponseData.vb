' Response body for saving initial transactions, returning a note string and the FeatureData. The
' serialization callbacks keep Note out of the message when it is blank and restore it to
' String.Empty after each write or read, so neither side is left holding Nothing.
Imports Diamond.Common.Objects.Claims.Feature

Namespace ClaimsService.SaveInitialTransactionsAll

 <DataContract(Name:="ResponseData", [Namespace]:=InsConstants.Ralrolor)> _
 Public Class ResponseData
  Inherits ResponseDataBase

#Region " Private Members "

  <DataMember(Name:="Note", EmitDefaultValue:=False)> _
  Private m_Note As String

  <DataMember(Name:="FeatureData", EmitDefaultValue:=False)> _
  Private m_FeatureData As FeatureData

#End Region

#Region "Public Properties"

  Public Property Note() As String
    Get
      Return Me.m_Note
    End Get
    Set(ByVal value As String)
      Me.m_Note = value
    End Set
  End Property

  Public Property FeatureData() As FeatureData
    Get
      Return Me.m_FeatureData
    End Get
    Set(ByVal value As FeatureData)
      Me.m_FeatureData = value
    End Set
  End Property

#End Region

#Region " Serialization "

  <OnSerializing()> _
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    ' Whitespace-only text, such as a single space, counts as blank. The note is then dropped from
    ' the message and comes back as String.Empty on both sides.
    If String.IsNullOrWhiteSpace(Me.m_Note) Then Me.m_Note = Nothing
  End Sub

  <OnSerialized()> _
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    If Me.m_Note Is Nothing Then Me.m_Note = String.Empty
  End Sub

  <OnDeserialized()> _
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    If Me.m_Note Is Nothing Then Me.m_Note = String.Empty
  End Sub

#End Region

 End Class

End Namespace
