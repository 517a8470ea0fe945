' Defines the wire messages for a billing preview of a decoupled cancellation. The caller fills
' RequestData with policy identity, term and transaction dates, pay plan and premium figures, and
' the Request message carries it. The Response message brings back a ResponseData holding a
' success flag and three amounts. Both data classes only hold values: the properties read and
' write private fields, and the serializer works on those fields directly. No member depends on
' another, so properties may be set in any order before sending.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.GetBillingPreviewForDecoupledCancellation

  ''' <summary>
  ''' Every member uses EmitDefaultValue:=False. A member left at its type default (0 for Integer
  ''' and Decimal, Nothing for a reference) is left out of the message, and the receiver keeps its
  ''' own default, so zero and absent arrive as the same value.
  ''' </summary>
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' The wire name comes from the Name string, not the field name. Renaming this field or its
    ''' property leaves the message unchanged, while editing Name breaks any party still using the
    ''' old name.
    ''' </summary>
    <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)>
    Private m_TransactionEffectiveDate As InsDateTime

    ''' <summary>
    ''' This is separate from the term ExpirationDate below, and nothing in this class checks that
    ''' start precedes end or that the transaction range lies inside the term.
    ''' </summary>
    <DataMember(Name:="TransactionExpirationDate", EmitDefaultValue:=False)>
    Private m_TransactionExpirationDate As InsDateTime

    <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
    Private m_EffectiveDate As InsDateTime

    <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
    Private m_ExpirationDate As InsDateTime

    <DataMember(Name:="BillingPayplanId", EmitDefaultValue:=False)>
    Private m_BillingPayplanId As Integer

    <DataMember(Name:="TransactionTypeID", EmitDefaultValue:=False)>
    Private m_TransactionTypeID As Integer

    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer

    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
    Private m_PolicyImageNum As Integer


    <DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)>
    Private m_RenewalVersion As Integer

    ''' <summary>
    ''' Premium figures are Decimal, so amounts keep exact cents. For example, a FullTermPremium of
    ''' 1200.00D travels as given, while 0D is dropped and read back as 0D.
    ''' </summary>
    <DataMember(Name:="FullTermPremium", EmitDefaultValue:=False)>
    Private m_FullTermPremium As Decimal

    <DataMember(Name:="WrittenPremium", EmitDefaultValue:=False)>
    Private m_WrittenPremium As Decimal

    <DataMember(Name:="AnnualPremium", EmitDefaultValue:=False)>
    Private m_AnnualPremium As Decimal

    ''' <summary>
    ''' A negative change such as -150.25D is written as is, because only exactly 0D, the type
    ''' default, is omitted.
    ''' </summary>
    <DataMember(Name:="ChangeInWrittenPremium", EmitDefaultValue:=False)>
    Private m_ChangeInWrittenPremium As Decimal

    <DataMember(Name:="ChangeInFullTermPremium", EmitDefaultValue:=False)>
    Private m_ChangeInFullTermPremium As Decimal

    <DataMember(Name:="TransReasonId", EmitDefaultValue:=False)>
    Private m_TransReasonId As Integer

    <DataMember(Name:="PolicyTermTypeId", EmitDefaultValue:=False)>
    Private m_PolicyTermTypeId As Integer


    ''' <summary>
    ''' Like every property here, this accessor pair only copies the field. The serializer bypasses
    ''' it, so checks added to a setter would not run on incoming messages.
    ''' </summary>
    Public Property TransactionEffectiveDate As InsDateTime
      Get
        Return (Me.m_TransactionEffectiveDate)
      End Get
      Set(value As InsDateTime)
        Me.m_TransactionEffectiveDate = Value
      End Set
    End Property

    Public Property TransactionExpirationDate As InsDateTime
      Get
        Return (Me.m_TransactionExpirationDate)
      End Get
      Set(value As InsDateTime)
        Me.m_TransactionExpirationDate = Value
      End Set
    End Property


    Public Property EffectiveDate As InsDateTime
      Get
        Return (Me.m_EffectiveDate)
      End Get
      Set(value As InsDateTime)
        Me.m_EffectiveDate = Value
      End Set
    End Property

    Public Property ExpirationDate As InsDateTime
      Get
        Return (Me.m_ExpirationDate)
      End Get
      Set(value As InsDateTime)
        Me.m_ExpirationDate = Value
      End Set
    End Property

    Public Property BillingPayplanId As Integer
      Get
        Return (Me.m_BillingPayplanId)
      End Get
      Set(value As Integer)
        Me.m_BillingPayplanId = Value
      End Set
    End Property
    Public Property TransactionTypeID As Integer
      Get
        Return (Me.m_TransactionTypeID)
      End Get
      Set(value As Integer)
        Me.m_TransactionTypeID = Value
      End Set
    End Property

    Public Property PolicyId As Integer
      Get
        Return (Me.m_PolicyId)
      End Get
      Set(value As Integer)
        Me.m_PolicyId = Value
      End Set
    End Property

    Public Property PolicyImageNum As Integer
      Get
        Return (Me.m_PolicyImageNum)
      End Get
      Set(value As Integer)
        Me.m_PolicyImageNum = Value
      End Set
    End Property


    Public Property RenewalVersion As Integer
      Get
        Return (Me.m_RenewalVersion)
      End Get
      Set(value As Integer)
        Me.m_RenewalVersion = Value
      End Set
    End Property


    Public Property FullTermPremium As Decimal
      Get
        Return (Me.m_FullTermPremium)
      End Get
      Set(value As Decimal)
        Me.m_FullTermPremium = Value
      End Set
    End Property

    Public Property WrittenPremium As Decimal
      Get
        Return (Me.m_WrittenPremium)
      End Get
      Set(value As Decimal)
        Me.m_WrittenPremium = Value
      End Set
    End Property


    Public Property AnnualPremium As Decimal
      Get
        Return (Me.m_AnnualPremium)
      End Get
      Set(value As Decimal)
        Me.m_AnnualPremium = Value
      End Set
    End Property


    Public Property ChangeInWrittenPremium As Decimal
      Get
        Return (Me.m_ChangeInWrittenPremium)
      End Get
      Set(value As Decimal)
        Me.m_ChangeInWrittenPremium = Value
      End Set
    End Property

    Public Property ChangeInFullTermPremium As Decimal
      Get
        Return (Me.m_ChangeInFullTermPremium)
      End Get
      Set(value As Decimal)
        Me.m_ChangeInFullTermPremium = Value
      End Set
    End Property

    Public Property TransReasonId As Integer
      Get
        Return (Me.m_TransReasonId)
      End Get
      Set(value As Integer)
        Me.m_TransReasonId = Value
      End Set
    End Property

    Public Property PolicyTermTypeId As Integer
      Get
        Return (Me.m_PolicyTermTypeId)
      End Get
      Set(value As Integer)
        Me.m_PolicyTermTypeId = Value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' The service fills this and the caller reads it after the call. The omission rule also applies
  ''' here: a Success of False or a CancellationCredit of 0D is not sent and reads back as the
  ''' default.
  ''' </summary>
  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

    <DataMember(Name:="CancellationCredit", EmitDefaultValue:=False)>
    Private m_CancellationCredit As Decimal

    <DataMember(Name:="BalanceAmount", EmitDefaultValue:=False)>
    Private m_BalanceAmount As Decimal

    <DataMember(Name:="PayplanBalance", EmitDefaultValue:=False)>
    Private m_PayplanBalance As Decimal

    Public Property Success As Boolean
      Get
        Return (Me.m_Success)
      End Get
      Set(value As Boolean)
        Me.m_Success = Value
      End Set
    End Property

    Public Property CancellationCredit As Decimal
      Get
        Return (Me.m_CancellationCredit)
      End Get
      Set(value As Decimal)
        Me.m_CancellationCredit = Value
      End Set
    End Property

    Public Property BalanceAmount As Decimal
      Get
        Return (Me.m_BalanceAmount)
      End Get
      Set(value As Decimal)
        Me.m_BalanceAmount = Value
      End Set
    End Property


    Public Property PayplanBalance As Decimal
      Get
        Return (Me.m_PayplanBalance)
      End Get
      Set(value As Decimal)
        Me.m_PayplanBalance = Value
      End Set
    End Property


  End Class

  ''' <summary>
  ''' WrapperName sets the wrapper element of the message body and must match on both ends. The
  ''' payload type comes from the generic RequestBase argument.
  ''' </summary>
  <MessageContract(WrapperName:="GetBillingPreviewForDecoupledCancellation.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  ''' <summary>
  ''' This pairs with the request above, and its wrapper name follows the Operation.Response pattern
  ''' used by each operation here.
  ''' </summary>
  <MessageContract(WrapperName:="GetBillingPreviewForDecoupledCancellation.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
