' Defines messages that send payment context (payment type, an accounts receivable total, a
' history flag, the outstanding amount and a bill method) and get back a collection of Adjustment
' items. The response getter creates an empty collection whenever its field is Nothing, so reading
' Adjustments never returns Nothing.
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.SystemData.Billing
Imports Diamond.Common.Objects.Billing
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.LoadWebUIAdjustments

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="PaymentTypeId", EmitDefaultValue:=False)>
    Private m_PaymentTypeId As Integer

    <DataMember(Name:="AccountReceivableTotal", EmitDefaultValue:=False)>
    Private m_AccountReceivableTotal As AccountReceivable

    ''' <summary>
    ''' A HasHistories of False is omitted and read back as False, so false and not sent are
    ''' identical on the wire.
    ''' </summary>
    <DataMember(Name:="HasHistories", EmitDefaultValue:=False)>
    Private m_HasHistories As Boolean

    <DataMember(Name:="PolicyCurrentOutstanding", EmitDefaultValue:=False)>
    Private m_PolicyCurrentOutstanding As Decimal

    <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)>
    Private m_BillMethodId As Integer

    Public Property PaymentTypeId As Integer
      Get
        Return (Me.m_PaymentTypeId)
      End Get
      Set(value As Integer)
        Me.m_PaymentTypeId = Value
      End Set
    End Property
    Public Property AccountReceivableTotal As AccountReceivable
      Get
        Return (Me.m_AccountReceivableTotal)
      End Get
      Set(value As AccountReceivable)
        Me.m_AccountReceivableTotal = Value
      End Set
    End Property

    Public Property HasHistories As Boolean
      Get
        Return (Me.m_HasHistories)
      End Get
      Set(value As Boolean)
        Me.m_HasHistories = Value
      End Set
    End Property

    Public Property PolicyCurrentOutstanding As Decimal
      Get
        Return (Me.m_PolicyCurrentOutstanding)
      End Get
      Set(value As Decimal)
        Me.m_PolicyCurrentOutstanding = Value
      End Set
    End Property

    Public Property BillMethodId As Integer
      Get
        Return (Me.m_BillMethodId)
      End Get
      Set(value As Integer)
        Me.m_BillMethodId = Value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' The KnownType list registers Billing.Data, Adjustment and TransactionType so the serializer
  ''' can resolve them wherever they appear in this response.
  ''' </summary>
  <DataContract()>
<KnownType(GetType(Billing.Data))>
  <KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Adjustment))>
<KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.Billing.TransactionType))>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' The fully qualified name picks Adjustment from the static data manager's Billing namespace
    ''' rather than from the other Billing namespace imported above.
    ''' </summary>
    <DataMember(Name:="Adjustments", EmitDefaultValue:=False)>
    Private m_Adjustments As New InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Adjustment)

    Public Property Adjustments As InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Adjustment)
      Get
        ' Deserialization does not run the field initializer, and the setter accepts Nothing, so
        ' this check recreates an empty collection on first read. After that, every get returns
        ' the same instance.
        If Me.m_Adjustments Is Nothing Then
          Me.m_Adjustments = New InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Adjustment)
        End If
        Return (Me.m_Adjustments)
      End Get
      Set(value As InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Billing.Adjustment))
        ' Nothing is accepted here. The next get swaps it for an empty collection, but a message
        ' written before any get leaves the member out.
        Me.m_Adjustments = Value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="LoadWebUIAdjustments.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="LoadWebUIAdjustments.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
