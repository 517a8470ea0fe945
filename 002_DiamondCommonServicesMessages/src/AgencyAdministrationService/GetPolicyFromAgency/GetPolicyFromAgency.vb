' Defines the request and response payloads for fetching policy summaries for one agency. The
' request can narrow the results by date range, download status, in-force state and an
' initial-download flag. ResponseData returns the matches as an InsCollection of PolicySummary.
' Request and Response wrap these payloads in message contracts named for the operation. Every
' request field uses EmitDefaultValue:=False, so an unset field is simply absent from the message.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.ServiceModel

Namespace AgencyAdministrationService.GetPolicyFromAgency

  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase
    ''' <summary>
    ''' An ID of 0 is the Integer default, so it is omitted from the message and arrives as 0.
    ''' </summary>
    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
    Private m_AgencyId As Integer
    ''' <summary>
    ''' An unset date holds DateTime.MinValue. That value is not emitted and reads back as MinValue,
    ''' so the receiver cannot distinguish "not sent" from MinValue.
    ''' </summary>
    <DataMember(Name:="FromDate", EmitDefaultValue:=False)>
    Private m_FromDate As DateTime
    ''' <summary>
    ''' The same rule applies here: an unset ToDate travels as an omitted element and reads back as
    ''' DateTime.MinValue.
    ''' </summary>
    <DataMember(Name:="ToDate", EmitDefaultValue:=False)>
    Private m_ToDate As DateTime
    ''' <summary>
    ''' A status ID of 0 is omitted from the message and arrives as 0.
    ''' </summary>
    <DataMember(Name:="DownloadStatusId", EmitDefaultValue:=False)>
    Private m_DownloadStatusId As Integer
    ''' <summary>
    ''' Both Boolean flags are omitted when False and read back as False.
    ''' </summary>
    <DataMember(Name:="InForceOnly", EmitDefaultValue:=False)>
    Private m_InForceOnly As Boolean
    <DataMember(Name:="InitDownload", EmitDefaultValue:=False)>
    Private m_InitDownload As Boolean

    Public Property AgencyId() As Integer
      Get
        Return m_AgencyId
      End Get
      Set(value As Integer)
        m_AgencyId = value
      End Set
    End Property

    Public Property FromDate() As DateTime
      Get
        Return m_FromDate
      End Get
      Set(value As DateTime)
        m_FromDate = value
      End Set
    End Property

    Public Property ToDate() As DateTime
      Get
        Return m_ToDate
      End Get
      Set(value As DateTime)
        m_ToDate = value
      End Set
    End Property

    Public Property DownloadStatusId() As Integer
      Get
        Return m_DownloadStatusId
      End Get
      Set(value As Integer)
        m_DownloadStatusId = value
      End Set
    End Property

    Public Property InForceOnly() As Boolean
      Get
        Return m_InForceOnly
      End Get
      Set(value As Boolean)
        m_InForceOnly = value
      End Set
    End Property

    Public Property InitDownload() As Boolean
      Get
        Return m_InitDownload
      End Get
      Set(value As Boolean)
        m_InitDownload = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' KnownType registers PolicySummary so the serializer accepts it in the returned collection.
  ''' </summary>
  <DataContract()> _
  <KnownType(GetType(PolicySummary))> _
  Public Class ResponseData
    Inherits ResponseDataBase
    ''' <summary>
    ''' A Nothing collection is not emitted and arrives as Nothing, not as an empty collection.
    ''' </summary>
    <DataMember(Name:="LoadPolicyFromAgencyRecords", EmitDefaultValue:=False)>
    Private m_LoadPolicyFromAgencyRecords As InsCollection(Of PolicySummary)

    Public Property LoadPolicyFromAgencyRecords() As InsCollection(Of PolicySummary)
      Get
        Return m_LoadPolicyFromAgencyRecords
      End Get
      Set(value As InsCollection(Of PolicySummary))
        m_LoadPolicyFromAgencyRecords = value
      End Set
    End Property

    ''' <summary>
    ''' All three hooks are empty, so the response fields are serialized unchanged.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As StreamingContext)
      'prepare the object for serialization
    End Sub
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As StreamingContext)
      'restore the object to post serialization state
    End Sub
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      'set up the object post deserialization
    End Sub
  End Class

  <MessageContract(WrapperName:="GetPolicyFromAgency.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="GetPolicyFromAgency.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
