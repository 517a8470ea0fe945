' Defines messages that send a policy id, a due date, reminder, legal and final notice dates and a
' non-renewal flag to be saved, and return a success flag. Properties only expose fields, which
' the serializer reads and writes directly under their Name strings, and the three empty hooks
' leave that process unchanged.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing

Namespace BillingService.SaveNoticeDates

  ''' <summary>
  ''' KnownType registers Notice with the serializer for this request's object graph.
  ''' </summary>
  <DataContract()>
<KnownType(GetType(Notice))>
  Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer

    ''' <summary>
    ''' Each of the four dates is omitted when it holds its default value, so an unset notice date
    ''' is not sent. This class does not check their order against DueDate.
    ''' </summary>
    <DataMember(Name:="DueDate", EmitDefaultValue:=False)>
    Private m_DueDate As InsDateTime

    <DataMember(Name:="ReminderNoticeDate", EmitDefaultValue:=False)>
    Private m_ReminderNoticeDate As InsDateTime

    <DataMember(Name:="LegalNoticeDate", EmitDefaultValue:=False)>
    Private m_LegalNoticeDate As InsDateTime

    <DataMember(Name:="FinalNoticeDate", EmitDefaultValue:=False)>
    Private m_FinalNoticeDate As InsDateTime

    ''' <summary>
    ''' A NonRenewal of False is omitted and read back as False, so only True is actually written.
    ''' </summary>
    <DataMember(Name:="NonRenewal", EmitDefaultValue:=False)>
    Private m_NonRenewal As Boolean


    Public Property PolicyId As Integer
      Get
        Return (Me.m_PolicyId)
      End Get
      Set(value As Integer)
        Me.m_PolicyId = Value
      End Set
    End Property

    Public Property DueDate As InsDateTime
      Get
        Return (Me.m_DueDate)
      End Get
      Set(value As InsDateTime)
        Me.m_DueDate = Value
      End Set
    End Property

    Public Property ReminderNoticeDate As InsDateTime
      Get
        Return (Me.m_ReminderNoticeDate)
      End Get
      Set(value As InsDateTime)
        Me.m_ReminderNoticeDate = Value
      End Set
    End Property

    Public Property LegalNoticeDate As InsDateTime
      Get
        Return (Me.m_LegalNoticeDate)
      End Get
      Set(value As InsDateTime)
        Me.m_LegalNoticeDate = Value
      End Set
    End Property

    Public Property FinalNoticeDate As InsDateTime
      Get
        Return (Me.m_FinalNoticeDate)
      End Get
      Set(value As InsDateTime)
        Me.m_FinalNoticeDate = Value
      End Set
    End Property


    Public Property NonRenewal As Boolean
      Get
        Return (Me.m_NonRenewal)
      End Get
      Set(value As Boolean)
        Me.m_NonRenewal = Value
      End Set
    End Property

    ''' <summary>
    ''' This is called before this object's members are written, and it is empty, like the two hooks
    ''' below.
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

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' False is not emitted, so a caller reads False both when the save reported failure and when
    ''' the flag was never set.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean


    Public Property Success As Boolean
      Get
        Return (Me.m_Success)
      End Get
      Set(value As Boolean)
        Me.m_Success = Value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="SaveNoticeDates.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="SaveNoticeDates.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
