' Defines the WCF messages that load print-error entries for a to-do list: a Request wrapper, and
' a Response whose ResponseData carries a collection of DataItem rows. Each DataItem adds
' print-error fields to the shared to-do list item. Its serialization callbacks run in a fixed
' order around each write and read. Blank strings become Nothing before a write, so they are left
' out of the message. Nothing becomes String.Empty after a write and after a read, so an item's
' strings are non-null once it has been written or read.
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.WorkflowService
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.LoadToDoListPrintErrors

  <DataContract()>
  Public Class DataItem
    Inherits ToDoListDataItemBase
#Region " Class Data "
    ''' <summary>
    ''' Each field pairs a DataFieldAttribute name with a DataMember wire name. With
    ''' EmitDefaultValue:=False, a Nothing string or a zero Integer is left out of the serialized
    ''' message.
    ''' </summary>
    <DataFieldAttribute("print_error_id")>
    <DataMember(Name:="PrintErrorId", EmitDefaultValue:=False)> Protected m_PrintErrorId As String
    <DataFieldAttribute("print_view_status_dscr")>
    <DataMember(Name:="PrintViewStatusDscr", EmitDefaultValue:=False)> Protected m_PrintViewStatusDscr As String
    <DataFieldAttribute("company_export_status")>
    <DataMember(Name:="CompanyExportStatus", EmitDefaultValue:=False)> Protected m_CompanyExportStatus As Integer
    <DataFieldAttribute("print_guid")>
    <DataMember(Name:="PrintGuid", EmitDefaultValue:=False)> Protected m_PrintGuid As String
    ''' <summary>
    ''' The date starts at 1/1/1800 rather than the Date default, so EmitDefaultValue:=False does
    ''' not drop it, and an unset date is still sent as 1/1/1800.
    ''' </summary>
    <DataFieldAttribute("print_error_date")>
    <DataMember(Name:="PrintErrorDate", EmitDefaultValue:=False)> Protected m_PrintErrorDate As Date = #1/1/1800#
#End Region

#Region " Public properties "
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

    Public Property CompanyExportStatus As Integer
      Get
        Return m_CompanyExportStatus
      End Get
      Set(ByVal value As Integer)
        m_CompanyExportStatus = value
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

    Public Property PrintErrorDate As Date
      Get
        Return m_PrintErrorDate
      End Get
      Set(ByVal value As Date)
        m_PrintErrorDate = value
      End Set
    End Property
#End Region

#Region " Message serialization handlers "
    ''' <summary>
    ''' Runs before the write: empty or whitespace-only strings become Nothing so the serializer
    ''' omits them. For example, a PrintGuid of "  " is not sent at all.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If (String.IsNullOrWhiteSpace(m_PrintErrorId)) Then m_PrintErrorId = Nothing
      If (String.IsNullOrWhiteSpace(m_PrintViewStatusDscr)) Then m_PrintViewStatusDscr = Nothing
      If (String.IsNullOrWhiteSpace(m_PrintGuid)) Then m_PrintGuid = Nothing
    End Sub

    ''' <summary>
    ''' Runs after the write and puts String.Empty back wherever the field is Nothing. The sender's
    ''' object ends up holding "" where it held Nothing or whitespace.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If (m_PrintErrorId Is Nothing) Then m_PrintErrorId = String.Empty
      If (m_PrintViewStatusDscr Is Nothing) Then m_PrintViewStatusDscr = String.Empty
      If (m_PrintGuid Is Nothing) Then m_PrintGuid = String.Empty
    End Sub

    ''' <summary>
    ''' Members absent from the incoming message leave these fields Nothing, so they are filled with
    ''' String.Empty. A received item therefore reports "" for an omitted string.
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
    ''' The serializer reads this field, not the property. A list that was never touched is still
    ''' Nothing and is omitted from the message.
    ''' </summary>
    <DataMember(Name:="DataItems", EmitDefaultValue:=False)> Protected m_DataItems As InsCollection(Of DataItem)
#End Region

#Region " Public properties "
    ''' <summary>
    ''' The getter creates an empty collection on first read, and again after Nothing was assigned.
    ''' A response received without a DataItems element therefore still gives an empty list here.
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


  ''' <summary>
  ''' WrapperName sets the name of the element that wraps this operation's request body.
  ''' </summary>
  <ServiceModel.MessageContract(WrapperName:="LoadToDoListPrintErrors.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class


  <ServiceModel.MessageContract(WrapperName:="LoadToDoListPrintErrors.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class


End Namespace
