' Holds one agency-bill commission payment row as a data-contract object. Its values are the
' amount, the description, the payment and accounting dates, the user, a cash-in source id and an
' adjustment type id, each mapped to a column through DataField. Setters hand the backing field
' and property name to the inherited SetFieldValue rather than assigning the field themselves. The
' three serialization hooks blank a whitespace-only description and empty dates before writing,
' then restore them after writing and after reading. Code running between passes therefore sees
' String.Empty and empty dates rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Commission

  <Serializable(),
   DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
   DataLoader("Connection_Company", "AgencyBillCommissionPayment"),
   DataTable("connection_company", "AgencyBillCommissionPayment", "agencybillcommissionpayment_id", "agencybillcommissionpayment_id")>
  Public Class AgencyBillCommissionPayment
    Inherits Objects.InsTableObject

    ''' <summary>
    ''' Only PaymentDescription is seeded with String.Empty; the hooks below keep it from being
    ''' Nothing across serialization.
    ''' </summary>
    Public Sub New()
      MyBase.New()
      Me.m_PaymentDescription = String.Empty
    End Sub

#Region " Public Properties "

    ''' <summary>
    ''' Key column; the DataTable attribute names agencybillcommissionpayment_id in both its third
    ''' and fourth arguments, and an unsaved id of 0 is omitted from serialized output because of
    ''' EmitDefaultValue False.
    ''' </summary>
    <DataMember(Name:="AgencyBillCommissionPaymentId", EmitDefaultValue:=False),
     DataField("agencybillcommissionpayment_id", True)>
    Protected m_AgencyBillCommissionPaymentId As Integer
    Public Property AgencyBillCommissionPaymentId() As Integer
      Get
        Return Me.m_AgencyBillCommissionPaymentId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Me.m_AgencyBillCommissionPaymentId, Value, NameOf(AgencyBillCommissionPaymentId), True)
      End Set
    End Property

    <DataMember(Name:="PaymentDescription", EmitDefaultValue:=False),
     DataField("payment_dscr")>
    Protected m_PaymentDescription As String
    Public Property PaymentDescription() As String
      Get
        Return Me.m_PaymentDescription
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Me.m_PaymentDescription, Value, NameOf(PaymentDescription), True)
      End Set
    End Property

    <DataMember(Name:="PaymentAmount", EmitDefaultValue:=False),
     DataField("payment_amt")>
    Protected m_PaymentAmount As Decimal
    Public Property PaymentAmount() As Decimal
      Get
        Return Me.m_PaymentAmount
      End Get
      Set(ByVal Value As Decimal)
        Me.SetFieldValue(Me.m_PaymentAmount, Value, NameOf(PaymentAmount), True)
      End Set
    End Property

    <DataMember(Name:="AccountingDate", EmitDefaultValue:=False),
     DataField("accounting_date")>
    Protected m_AccountingDate As InsDateTime
    Public Property AccountingDate() As InsDateTime
      Get
        Return Me.m_AccountingDate
      End Get
      Set(ByVal Value As InsDateTime)
        Me.SetFieldValue(Me.m_AccountingDate, Value, NameOf(AccountingDate), True)
      End Set
    End Property

    <DataMember(Name:="UsersId", EmitDefaultValue:=False),
     DataField("users_id")>
    Protected m_UsersId As Integer
    Public Property UsersId() As Integer
      Get
        Return Me.m_UsersId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Me.m_UsersId, Value, NameOf(UsersId), True)
      End Set
    End Property

    <DataMember(Name:="BillingCashInSourceId", EmitDefaultValue:=False),
     DataField("billingcashinsource_id")>
    Protected m_BillingCashInSourceId As Integer
    Public Property BillingCashInSourceId() As Integer
      Get
        Return Me.m_BillingCashInSourceId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Me.m_BillingCashInSourceId, Value, NameOf(BillingCashInSourceId), True)
      End Set
    End Property

    <DataMember(Name:="PaymentDate", EmitDefaultValue:=False),
     DataField("payment_date")>
    Protected m_PaymentDate As InsDateTime
    Public Property PaymentDate() As InsDateTime
      Get
        Return Me.m_PaymentDate
      End Get
      Set(ByVal Value As InsDateTime)
        Me.SetFieldValue(Me.m_PaymentDate, Value, NameOf(PaymentDate), True)
      End Set
    End Property

    <DataMember(Name:="AgencyBillAdjustmentTypeId", EmitDefaultValue:=False),
     DataField("agencybilladjustmenttype_id")>
    Protected m_AgencyBillAdjustmentTypeId As Integer
    Public Property AgencyBillAdjustmentTypeId() As Integer
      Get
        Return Me.m_AgencyBillAdjustmentTypeId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Me.m_AgencyBillAdjustmentTypeId, Value, NameOf(AgencyBillAdjustmentTypeId), True)
      End Set
    End Property

#End Region

#Region " Serialization Events "

    ''' <summary>
    ''' Unlike the date lines, the description is cleared through the property, so the change passes
    ''' through SetFieldValue just as a caller's assignment would; a description of two spaces is
    ''' written as absent.
    ''' </summary>
    <OnSerializing>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If String.IsNullOrWhiteSpace(Me.PaymentDescription) Then Me.PaymentDescription = Nothing
      If Me.m_PaymentDate.IsEmpty Then Me.m_PaymentDate.SetToNothing()
      If Me.m_AccountingDate.IsEmpty Then Me.m_AccountingDate.SetToNothing()
    End Sub

    ''' <summary>
    ''' Restores String.Empty, again through the property setter, and returns dates in the nothing
    ''' state to empty, so the object reads as before once written; a whitespace-only description
    ''' comes back as String.Empty.
    ''' </summary>
    <OnSerialized>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If Me.PaymentDescription Is Nothing Then Me.PaymentDescription = String.Empty
      If Me.m_PaymentDate.IsNothing Then Me.m_PaymentDate.SetToEmpty()
      If Me.m_AccountingDate.IsNothing Then Me.m_AccountingDate.SetToEmpty()
    End Sub

    ''' <summary>
    ''' New is not run during deserialization, so a description missing from the input would
    ''' otherwise stay Nothing; this reapplies the constructor's empty default and empties any
    ''' nothing-state dates.
    ''' </summary>
    <OnDeserialized>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      If Me.PaymentDescription Is Nothing Then Me.PaymentDescription = String.Empty
      If Me.m_PaymentDate.IsNothing Then Me.m_PaymentDate.SetToEmpty()
      If Me.m_AccountingDate.IsNothing Then Me.m_AccountingDate.SetToEmpty()
    End Sub

#End Region

  End Class

End Namespace
