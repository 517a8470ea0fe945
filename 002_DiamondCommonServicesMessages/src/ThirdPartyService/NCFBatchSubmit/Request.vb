' Defines the WCF messages for submitting an NCF batch: the request holds a Preview flag, and the
' response reports counts of processed and removed records.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.NCFBatchSubmit

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' False is not written, so a missing element and False mean the same to the receiver; only
    ''' True appears in the message.
    ''' </summary>
    <DataMember(Name:="Preview", EmitDefaultValue:=False)>
    Private m_Preview As Boolean

    Public Property Preview() As Boolean
      Get
        Return m_Preview
      End Get
      Set(ByVal value As Boolean)
        m_Preview = value
      End Set
    End Property

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' Both counts are omitted at zero and read back as zero.
    ''' </summary>
    <DataMember(Name:="NumberOfRecordsProcessed", EmitDefaultValue:=False)>
    Private m_NumberOfRecordsProcessed As Integer

    <DataMember(Name:="NumberOfRecordsRemoved", EmitDefaultValue:=False)>
    Private m_NumberOfRecordsRemoved As Integer

    Public Property NumberOfRecordsProcessed() As Integer
      Get
        Return m_NumberOfRecordsProcessed
      End Get
      Set(ByVal value As Integer)
        m_NumberOfRecordsProcessed = value
      End Set
    End Property

    Public Property NumberOfRecordsRemoved() As Integer
      Get
        Return m_NumberOfRecordsRemoved
      End Get
      Set(ByVal value As Integer)
        m_NumberOfRecordsRemoved = value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="NCFBatchSubmit.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="NCFBatchSubmit.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
