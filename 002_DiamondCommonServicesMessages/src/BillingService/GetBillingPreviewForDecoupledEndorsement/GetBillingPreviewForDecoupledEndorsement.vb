' Defines the request and response messages for a billing preview of a decoupled endorsement. The
' caller sets policy identity, term dates, pay plan, premium figures and a deduction day on
' RequestData, and the Request message carries it. The Response message returns a ResponseData
' with a success flag, a collection of Future items and a down payment amount. Properties simply
' expose private fields, which the serializer reads and writes directly under their Name strings.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.GetBillingPreviewForDecoupledEndorsement

  ''' <summary>
  ''' Unlike the cancellation preview, this request has only the term dates and no transaction
  ''' dates, plus DeductionDay. A member at its default value is omitted, so an unset date or a
  ''' premium of 0D is not sent.
  ''' </summary>
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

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

    <DataMember(Name:="FullTermPremium", EmitDefaultValue:=False)>
    Private m_FullTermPremium As Decimal

    <DataMember(Name:="WrittenPremium", EmitDefaultValue:=False)>
    Private m_WrittenPremium As Decimal

    <DataMember(Name:="AnnualPremium", EmitDefaultValue:=False)>
    Private m_AnnualPremium As Decimal

    <DataMember(Name:="ChangeInWrittenPremium", EmitDefaultValue:=False)>
    Private m_ChangeInWrittenPremium As Decimal

    <DataMember(Name:="ChangeInFullTermPremium", EmitDefaultValue:=False)>
    Private m_ChangeInFullTermPremium As Decimal

    ''' <summary>
    ''' A DeductionDay of 0 is not written and is read back as 0, so 0 cannot be told apart from not
    ''' set.
    ''' </summary>
    <DataMember(Name:="DeductionDay", EmitDefaultValue:=False)>
    Private m_DeductionDay As Integer

    <DataMember(Name:="TransReasonId", EmitDefaultValue:=False)>
    Private m_TransReasonId As Integer

    <DataMember(Name:="PolicyTermTypeId", EmitDefaultValue:=False)>
    Private m_PolicyTermTypeId As Integer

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


    ''' <summary>
    ''' The setter stores any Integer, such as 0 or 45, unchanged, and this class applies no range
    ''' limit.
    ''' </summary>
    Public Property DeductionDay As Integer
      Get
        Return (Me.m_DeductionDay)
      End Get
      Set(value As Integer)
        Me.m_DeductionDay = Value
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

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

    ''' <summary>
    ''' The initializer gives each newly constructed ResponseData an empty collection to fill. The
    ''' serializer does not run constructors or field initializers when reading a message, so on the
    ''' receiving side this field holds only what the message carried, and Nothing if the member was
    ''' omitted.
    ''' </summary>
    <DataMember(Name:="Futures", EmitDefaultValue:=False)>
    Private m_Futures As New InsCollection(Of Future)

    ''' <summary>
    ''' The amount is omitted when it is 0D, so a zero down payment and a missing value both read as
    ''' 0D.
    ''' </summary>
    <DataMember(Name:="DownPaymentAmount", EmitDefaultValue:=False)>
    Private m_DownPaymentAmount As Decimal

    Public Property Success As Boolean
      Get
        Return (Me.m_Success)
      End Get
      Set(value As Boolean)
        Me.m_Success = Value
      End Set
    End Property

    Public Property Futures As InsCollection(Of Future)
      Get
        Return (Me.m_Futures)
      End Get
      Set(value As InsCollection(Of Future))
        ' This replaces the whole collection; assigning Nothing leaves the member out of the
        ' message.
        Me.m_Futures = Value
      End Set
    End Property

    Public Property DownPaymentAmount As Decimal
      Get
        Return (Me.m_DownPaymentAmount)
      End Get
      Set(value As Decimal)
        Me.m_DownPaymentAmount = Value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' The wrapper name and generic argument tie this message to the endorsement RequestData, and
  ''' changing either alters the contract both ends must share.
  ''' </summary>
  <MessageContract(WrapperName:="GetBillingPreviewForDecoupledEndorsement.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="GetBillingPreviewForDecoupledEndorsement.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
