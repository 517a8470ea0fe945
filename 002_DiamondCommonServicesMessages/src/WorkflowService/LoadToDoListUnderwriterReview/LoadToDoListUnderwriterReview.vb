' Defines the request and response messages that load underwriter-review entries for a to-do list.
' The request uses only the inherited to-do list filters. Each response item adds a change in
' written premium as a Decimal, sent under the ChangeInWrittenPremium wire name with
' premium_chg_written as its data field name. The item declares no serialization callbacks of its
' own.
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace WorkflowService.LoadToDoListUnderwriterReview

  <DataContract()>
  Public Class RequestData
    Inherits ToDoListRequestDataBase

  End Class


  <DataContract()>
  Public Class DataItem
    Inherits ToDoListDataItemBase

#Region " Class Data "
    ''' <summary>
    ''' A zero premium change is left out of the message and reads back as 0, so zero and absent
    ''' look the same to the receiver.
    ''' </summary>
    <DataFieldAttribute("premium_chg_written")>
    <DataMember(Name:="ChangeInWrittenPremium", EmitDefaultValue:=False)> Protected m_ChangeInWrittenPremium As Decimal
#End Region

#Region " Public properties "
    Public Property ChangeInWrittenPremium As Decimal
      Get
        Return m_ChangeInWrittenPremium
      End Get
      Set(ByVal value As Decimal)
        m_ChangeInWrittenPremium = value
      End Set
    End Property
#End Region

  End Class


  <DataContract()>
  <KnownType(GetType(DataItem))>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Class Data "
    <DataMember(Name:="DataItems", EmitDefaultValue:=False)> Protected m_DataItems As InsCollection(Of DataItem)
#End Region

#Region " Public properties "
    ''' <summary>
    ''' Never returns Nothing: a missing collection is replaced by an empty one when the property is
    ''' read.
    ''' </summary>
    Public Property DataItems As InsCollection(Of DataItem)
      Get
        If (m_DataItems Is Nothing) Then m_DataItems = New InsCollection(Of DataItem)()
        Return m_DataItems
      End Get
      Set(ByVal value As InsCollection(Of DataItem))
        m_DataItems = value
      End Set
    End Property
#End Region

#Region " Message serialization handlers "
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

  <ServiceModel.MessageContract(WrapperName:="LoadToDoListUnderwriterReview.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class


  ''' <summary>
  ''' Sets the name of the element that wraps this operation's response body.
  ''' </summary>
  <ServiceModel.MessageContract(WrapperName:="LoadToDoListUnderwriterReview.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
