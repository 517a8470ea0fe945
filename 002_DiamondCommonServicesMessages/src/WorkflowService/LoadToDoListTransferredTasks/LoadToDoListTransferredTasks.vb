Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace WorkflowService.LoadToDoListTransferredTasks

  ''' <summary>
  ''' Uses the shared filter set unchanged.
  ''' </summary>
  <DataContract()>
  Public Class RequestData
    Inherits ToDoListRequestDataBase

  End Class


  <DataContract()>
  Public Class DataItem
    Inherits ToDoListDataItemBase

  End Class


  ''' <summary>
  ''' KnownType lets the data contract serializer recognise DataItem entries held in the DataItems
  ''' collection.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(DataItem))>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Class Data "
    ''' <summary>
    ''' Because EmitDefaultValue is False, a Nothing list is left out of the serialized message
    ''' instead of being written as null.
    ''' </summary>
    <DataMember(Name:="DataItems", EmitDefaultValue:=False)> Protected m_DataItems As InsCollection(Of DataItem)
#End Region

#Region " Public properties "
    ''' <summary>
    ''' Callers can read DataItems and add to it without a null check, because the getter creates
    ''' the list first.
    ''' </summary>
    Public Property DataItems As InsCollection(Of DataItem)
      Get
        ' An absent or Nothing list is replaced by an empty one on read.
        If (m_DataItems Is Nothing) Then m_DataItems = New InsCollection(Of DataItem)()
        Return m_DataItems
      End Get
      Set(ByVal value As InsCollection(Of DataItem))
        ' Assigning Nothing is accepted; the next read turns it back into an empty collection.
        m_DataItems = value
      End Set
    End Property
#End Region

#Region " Message serialization handlers "
    ''' <summary>
    ''' No string fields here, so the hooks do nothing.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub
#End Region

  End Class

  ''' <summary>
  ''' WrapperName sets the wrapper element name of this request message, matching the Response
  ''' contract below.
  ''' </summary>
  <ServiceModel.MessageContract(WrapperName:="LoadToDoListTransferredTasks.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class


  <ServiceModel.MessageContract(WrapperName:="LoadToDoListTransferredTasks.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
