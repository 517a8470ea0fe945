' Response body for adding an activity record, holding the resulting DataItem records. KnownType
' registers DataItem with the serializer, and the three serialization callbacks are empty.
Namespace ClaimsService.AddActivityRecord

 <DataContract(Name:="ResponseData", [Namespace]:=InsConstants.Ralrolor), KnownType(GetType(DataItem))> _
 Public Class ResponseData
  Inherits ResponseDataBase

#Region "Private Members"
  <DataMember(Name:="DataItems", EmitDefaultValue:=False)> _
  Private m_DataItems As InsCollection(Of DataItem)

#End Region

#Region "Public Properties"
  ''' <summary>
  ''' Creates the collection on first read, so the getter never returns Nothing. A collection never
  ''' created stays Nothing and is omitted from the message, while an empty one is still written.
  ''' </summary>
  Public ReadOnly Property DataItems() As InsCollection(Of DataItem)
    Get
      If Me.m_DataItems Is Nothing Then Me.m_DataItems = New InsCollection(Of DataItem)
      Return Me.m_DataItems
    End Get
  End Property

#End Region

#Region " Serialization "

  <OnSerializing()> _
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
  End Sub

  <OnSerialized()> _
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
  End Sub

  <OnDeserialized()> _
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
  End Sub

#End Region

 End Class

End Namespace
