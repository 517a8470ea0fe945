' Defines the request and response messages that load quote entries for a to-do list. The request
' uses only the inherited to-do list filters. Each response item adds a single print GUID string
' to the shared item. That string is dropped from the message when blank, and is restored to
' String.Empty after writing and after reading.
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace WorkflowService.LoadToDoListQuotes

  <DataContract()>
  Public Class RequestData
    Inherits ToDoListRequestDataBase

  End Class


  <DataContract()>
  Public Class DataItem
    Inherits ToDoListDataItemBase

#Region " Class Data "
    <DataFieldAttribute("print_guid")>
    <DataMember(Name:="PrintGuid", EmitDefaultValue:=False)> Protected m_PrintGuid As String
#End Region

#Region " Public properties "
    Public Property PrintGuid As String
      Get
        Return m_PrintGuid
      End Get
      Set(ByVal value As String)
        m_PrintGuid = value
      End Set
    End Property
#End Region

#Region " Message serialization handlers "
    ''' <summary>
    ''' Order matters here. This callback may set the GUID to Nothing, and OnSerializedMethod runs
    ''' afterward to undo that on the sender. For example, "" becomes Nothing, is omitted from the
    ''' message, and becomes "" again.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If (String.IsNullOrWhiteSpace(m_PrintGuid)) Then m_PrintGuid = Nothing
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If (m_PrintGuid Is Nothing) Then m_PrintGuid = String.Empty
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      ' A GUID missing from the message arrives as Nothing and is turned into String.Empty here.
      If (m_PrintGuid Is Nothing) Then m_PrintGuid = String.Empty
    End Sub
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
    ''' A response decoded without a DataItems element still yields an empty collection here,
    ''' created on first read.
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

  <ServiceModel.MessageContract(WrapperName:="LoadToDoListQuotes.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class


  ''' <summary>
  ''' Sets the name of the element that wraps this operation's response body.
  ''' </summary>
  <ServiceModel.MessageContract(WrapperName:="LoadToDoListQuotes.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class


End Namespace
