' Returns the outcome of end-of-day processing as a list of DataItem objects, each naming one
' claim control by id. The list is created lazily and has no setter, so callers add items to the
' collection the getter returns instead of replacing it.
Namespace ClaimsService.ProcessEndOfDay

  <Global.System.Serializable()> _
  <Global.System.Runtime.Serialization.DataContractAttribute()> _
  Public Class DataItem
    Inherits Objects.InsObject

#Region " Properties "
    ''' <summary>
    ''' A ClaimControlId of 0 is not written, so an item with id 0 arrives with the member absent
    ''' and reads as 0.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Private m_ClaimControlId As Integer
    Public Property ClaimControlId() As Integer
      Get
        Return Me.m_ClaimControlId
      End Get
      Set(ByVal value As Integer)
        Me.m_ClaimControlId = value
      End Set
    End Property

#End Region

  End Class

  <Global.System.Runtime.Serialization.DataContractAttribute()> _
  <Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(DataItem))> _
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Properties "

    ''' <summary>
    ''' The serializer fills this field directly, so the missing setter does not block reading. A
    ''' list that is never touched stays Nothing and is omitted.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="DataItems", EmitDefaultValue:=False)> _
    Private m_DataItems As Objects.InsCollection(Of DataItem)
    Public ReadOnly Property DataItems() As Objects.InsCollection(Of DataItem)
      Get
        If Me.m_DataItems Is Nothing Then
          Me.m_DataItems = New Objects.InsCollection(Of DataItem)
        End If
        Return Me.m_DataItems
      End Get
    End Property

#End Region

#Region " Methods "

    <Global.System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As Global.System.Runtime.Serialization.StreamingContext)
    End Sub
    <Global.System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As Global.System.Runtime.Serialization.StreamingContext)
    End Sub
    <Global.System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As Global.System.Runtime.Serialization.StreamingContext)
    End Sub

#End Region

  End Class

End Namespace
