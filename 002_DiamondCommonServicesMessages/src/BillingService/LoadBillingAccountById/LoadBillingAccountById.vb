' Defines messages that load one billing account by its integer id and return a success flag
' together with a BillingAccountInfo object.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing

Namespace BillingService.LoadBillingAccountById

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' An id of 0 is omitted from the message because of EmitDefaultValue:=False and reads back as
    ''' 0.
    ''' </summary>
    <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
    Private m_BillingAccountId As Integer


    Public Property BillingAccountId As Integer
      Get
        Return (Me.m_BillingAccountId)
      End Get
      Set(value As Integer)
        Me.m_BillingAccountId = Value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' KnownType registers BillingAccountInfo with the serializer for this response.
  ''' </summary>
  <DataContract()>
<KnownType(GetType(BillingAccountInfo))>
  Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

    ''' <summary>
    ''' The field is created on construction, so a newly built response has an object ready to fill.
    ''' The property is read-only, so callers fill this object rather than swap it.
    ''' </summary>
    <DataMember(Name:="BillingAccountInfo", EmitDefaultValue:=False)>
    Private m_BillingAccountInfo As New BillingAccountInfo


    Public Property Success As Boolean
      Get
        Return (Me.m_Success)
      End Get
      Set(value As Boolean)
        Me.m_Success = Value
      End Set
    End Property

    Public ReadOnly Property BillingAccountInfo As BillingAccountInfo
      Get
        Return (Me.m_BillingAccountInfo)
      End Get
    End Property

  End Class

  <MessageContract(WrapperName:="LoadBillingAccountById.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="LoadBillingAccountById.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
