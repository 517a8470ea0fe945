Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace WorkflowService.LoadToDoListRescissionItems

  ''' <summary>
  ''' Has no members of its own, so its wire shape is exactly the shared filter set.
  ''' </summary>
  <DataContract()>
  Public Class RequestData
    Inherits ToDoListRequestDataBase

  End Class


  <DataContract()>
  Public Class DataItem
    Inherits ToDoListDataItemBase

#Region " Class Data "
    ''' <summary>
    ''' 1/1/1800 is not Date's default value, so this date is written even if nothing set it, while
    ''' a Date.MinValue value would be omitted.
    ''' </summary>
    <DataFieldAttribute("print_error_date")>
    <DataMember(Name:="PrintErrorDate", EmitDefaultValue:=False)> Protected m_PrintErrorDate As Date = #1/1/1800#
    <DataFieldAttribute("print_error_id")>
    <DataMember(Name:="PrintErrorId", EmitDefaultValue:=False)> Protected m_PrintErrorId As String
    <DataFieldAttribute("print_view_status_dscr")>
    <DataMember(Name:="PrintViewStatusDscr", EmitDefaultValue:=False)> Protected m_PrintViewStatusDscr As String
    <DataFieldAttribute("print_guid")>
    <DataMember(Name:="PrintGuid", EmitDefaultValue:=False)> Protected m_PrintGuid As String
    ''' <summary>
    ''' These Integers are omitted when zero; the receiver sees zero either way, so absent and zero
    ''' cannot be told apart.
    ''' </summary>
    <DataFieldAttribute("recipient_agency")>
    <DataMember(Name:="RecipientAgency", EmitDefaultValue:=False)> Protected m_RecipientAgency As Integer
    <DataFieldAttribute("recipient_insured")>
    <DataMember(Name:="RecipientInsured", EmitDefaultValue:=False)> Protected m_RecipientInsured As Integer
    <DataFieldAttribute("recipient_memo")>
    <DataMember(Name:="RecipientMemo", EmitDefaultValue:=False)> Protected m_RecipientMemo As Integer
#End Region

#Region " Public properties "
    Public Property PrintErrorDate As Date
      Get
        Return m_PrintErrorDate
      End Get
      Set(ByVal value As Date)
        m_PrintErrorDate = value
      End Set
    End Property

    Public Property PrintErrorId As String
      Get
        Return m_PrintErrorId
      End Get
      Set(ByVal value As String)
        m_PrintErrorId = value
      End Set
    End Property

    Public Property PrintViewStatusDscr As String
      Get
        Return m_PrintViewStatusDscr
      End Get
      Set(ByVal value As String)
        m_PrintViewStatusDscr = value
      End Set
    End Property

    Public Property PrintGuid As String
      Get
        Return m_PrintGuid
      End Get
      Set(ByVal value As String)
        m_PrintGuid = value
      End Set
    End Property

    Public Property RecipientAgency As Integer
      Get
        Return m_RecipientAgency
      End Get
      Set(ByVal value As Integer)
        m_RecipientAgency = value
      End Set
    End Property

    Public Property RecipientInsured As Integer
      Get
        Return m_RecipientInsured
      End Get
      Set(ByVal value As Integer)
        m_RecipientInsured = value
      End Set
    End Property

    Public Property RecipientMemo As Integer
      Get
        Return m_RecipientMemo
      End Get
      Set(ByVal value As Integer)
        m_RecipientMemo = value
      End Set
    End Property
#End Region

#Region " Message serialization handlers "
    ''' <summary>
    ''' Blank means Nothing, "" or whitespace only. Each of these is nulled here so the member does
    ''' not appear in the outgoing message.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If (String.IsNullOrWhiteSpace(m_PrintErrorId)) Then m_PrintErrorId = Nothing
      If (String.IsNullOrWhiteSpace(m_PrintViewStatusDscr)) Then m_PrintViewStatusDscr = Nothing
      If (String.IsNullOrWhiteSpace(m_PrintGuid)) Then m_PrintGuid = Nothing
    End Sub

    ''' <summary>
    ''' Puts String.Empty back after the write, so the sender's item no longer holds Nothing. A
    ''' value that was "  " before the write is "" after it.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If (m_PrintErrorId Is Nothing) Then m_PrintErrorId = String.Empty
      If (m_PrintViewStatusDscr Is Nothing) Then m_PrintViewStatusDscr = String.Empty
      If (m_PrintGuid Is Nothing) Then m_PrintGuid = String.Empty
    End Sub

    ''' <summary>
    ''' Gives omitted strings the value String.Empty on the receiving side, so consumers of a
    ''' received item get "" rather than Nothing.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      If (m_PrintErrorId Is Nothing) Then m_PrintErrorId = String.Empty
      If (m_PrintViewStatusDscr Is Nothing) Then m_PrintViewStatusDscr = String.Empty
      If (m_PrintGuid Is Nothing) Then m_PrintGuid = String.Empty
    End Sub
#End Region

  End Class


  <DataContract()>
  <KnownType(GetType(DataItem))>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Class Data "
    ''' <summary>
    ''' Holds the items as given. It stays Nothing until the property getter or a setter fills it,
    ''' and is then omitted from the message.
    ''' </summary>
    <DataMember(Name:="DataItems", EmitDefaultValue:=False)> Protected m_DataItems As InsCollection(Of DataItem)
#End Region

#Region " Public properties "
    ''' <summary>
    ''' Reading this property replaces a Nothing field with a new empty collection, so callers can
    ''' add items without a null check.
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
    ''' <summary>
    ''' Nothing at this level needs normalizing; each DataItem is handled by its own callbacks.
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
  ''' The request body is wrapped in an element with this name.
  ''' </summary>
  <ServiceModel.MessageContract(WrapperName:="LoadToDoListRescissionItems.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class


  <ServiceModel.MessageContract(WrapperName:="LoadToDoListRescissionItems.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
