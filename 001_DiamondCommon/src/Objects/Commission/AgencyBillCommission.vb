' Holds one agency-billed commission row as a data-contract object, with each persisted value
' mapped to a column by its DataField attribute and exposed through a property. No property setter
' assigns its backing field itself; each hands the field, the new value and a name to the
' inherited SetFieldValue, so whether and how the field changes is decided there. Three
' serialization hooks bracket each pass. Before writing, four blank string fields and all four
' empty InsDateTime fields are turned to Nothing. After writing and after reading, Nothing is
' turned back to String.Empty or an empty date, so code reading the object between passes sees
' empty values rather than Nothing for those members.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Commission

  <Serializable(),
   DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
   DataLoader("Connection_Company", "AgencyBillCommission"),
   DataTable("connection_company", "AgencyBillCommission", "", "agencybillcommission_id")>
  Partial Public Class AgencyBillCommission
    Inherits Objects.InsPolicyObject

    ''' <summary>
    ''' Seeds three string fields with String.Empty so a new instance reads them as empty;
    ''' InsuredName, TransactionType, AgencyName and ProducerName still start as Nothing.
    ''' </summary>
    Public Sub New()
      MyBase.New()
      Me.m_Description = String.Empty
      Me.m_PolicyNumber = String.Empty
      Me.m_LoginName = String.Empty
    End Sub

#Region " Public Properties "

    ''' <summary>
    ''' Identity key, mapped to the agencybillcommission_id column that the DataTable attribute also
    ''' names as its last argument; with EmitDefaultValue False an unsaved row whose id is still 0
    ''' leaves this member out of serialized output.
    ''' </summary>
    <DataMember(Name:="AgencyBillCommissionId", EmitDefaultValue:=False),
     DataField("agencybillcommission_id", True)>
    Protected m_AgencyBillCommissionId As Integer
    Public Property AgencyBillCommissionId() As Integer
      Get
        Return Me.m_AgencyBillCommissionId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Me.m_AgencyBillCommissionId, Value, NameOf(AgencyBillCommissionId), True)
      End Set
    End Property

    <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False),
     DataField("companystatelob_id")>
    Protected m_CompanyStateLobId As Integer
    Public Property CompanyStateLobId() As Integer
      Get
        Return Me.m_CompanyStateLobId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Me.m_CompanyStateLobId, Value, NameOf(CompanyStateLobId), True)
      End Set
    End Property

    ''' <summary>
    ''' Exposed as Description but mapped to column agencybillcommission_dscr; whitespace-only text
    ''' is written as absent by OnSerializingMethod.
    ''' </summary>
    <DataMember(Name:="Description", EmitDefaultValue:=False),
     DataField("agencybillcommission_dscr")>
    Protected m_Description As String
    Public Property Description() As String
      Get
        Return Me.m_Description
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Me.m_Description, Value, NameOf(Description), True)
      End Set
    End Property

    ''' <summary>
    ''' InsDateTime has separate empty and nothing states, tested with IsEmpty and IsNothing, and
    ''' the serialization hooks below switch this field between them.
    ''' </summary>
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

    ''' <summary>
    ''' The property is named AgencyCommissionTypeId, but the column it maps to is
    ''' agencybillcommissiontype_id.
    ''' </summary>
    <DataMember(Name:="AgencyCommissionTypeId", EmitDefaultValue:=False),
     DataField("agencybillcommissiontype_id")>
    Protected m_AgencyCommissionTypeId As Integer
    Public Property AgencyCommissionTypeId() As Integer
      Get
        Return Me.m_AgencyCommissionTypeId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Me.m_AgencyCommissionTypeId, Value, NameOf(AgencyCommissionTypeId), True)
      End Set
    End Property

    ''' <summary>
    ''' Net, gross and commission amounts and the rate are stored independently; nothing in this
    ''' class derives one from the others, so a caller setting one must set the rest to match.
    ''' </summary>
    <DataMember(Name:="NetAmount", EmitDefaultValue:=False),
     DataField("net_amt")>
    Protected m_NetAmount As Decimal
    Public Property NetAmount() As Decimal
      Get
        Return Me.m_NetAmount
      End Get
      Set(ByVal Value As Decimal)
        Me.SetFieldValue(Me.m_NetAmount, Value, NameOf(NetAmount), True)
      End Set
    End Property

    <DataMember(Name:="GrossAmount", EmitDefaultValue:=False),
     DataField("gross_amt")>
    Protected m_GrossAmount As Decimal
    Public Property GrossAmount() As Decimal
      Get
        Return m_GrossAmount
      End Get
      Set(ByVal Value As Decimal)
        Me.SetFieldValue(Me.m_GrossAmount, Value, NameOf(GrossAmount), True)
      End Set
    End Property

    <DataMember(Name:="CommissionAmount", EmitDefaultValue:=False),
      DataField("commission_amt")>
    Protected m_CommissionAmount As Decimal
    Public Property CommissionAmount() As Decimal
      Get
        Return Me.m_CommissionAmount
      End Get
      Set(ByVal Value As Decimal)
        Me.SetFieldValue(Me.m_CommissionAmount, Value, NameOf(CommissionAmount), True)
      End Set
    End Property

    <DataMember(Name:="CommissionRate", EmitDefaultValue:=False),
     DataField("commission_rate")>
    Protected m_CommissionRate As Decimal
    Public Property CommissionRate() As Decimal
      Get
        Return Me.m_CommissionRate
      End Get
      Set(ByVal Value As Decimal)
        Me.SetFieldValue(Me.m_CommissionRate, Value, NameOf(CommissionRate), True)
      End Set
    End Property

    ''' <summary>
    ''' Agency, user and producer are held here as bare ids; AgencyName and ProducerName further
    ''' down are separate strings, and nothing in this class keeps them in step with these ids.
    ''' </summary>
    <DataMember(Name:="AgencyId", EmitDefaultValue:=False),
     DataField("agency_id")>
    Protected m_AgencyId As Integer
    Public Property AgencyId() As Integer
      Get
        Return Me.m_AgencyId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Me.m_AgencyId, Value, NameOf(AgencyId), True)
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

    <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False),
     DataField("agencyproducer_id")>
    Protected m_AgencyProducerId As Integer
    Public Property AgencyProducerId() As Integer
      Get
        Return Me.m_AgencyProducerId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Me.m_AgencyProducerId, Value, NameOf(AgencyProducerId), True)
      End Set
    End Property

    <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False),
     DataField("policy_number")>
    Protected m_PolicyNumber As String
    Public Property PolicyNumber() As String
      Get
        Return Me.m_PolicyNumber
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Me.m_PolicyNumber, Value, NameOf(PolicyNumber), True)
      End Set
    End Property

    <DataMember(Name:="LoginName", EmitDefaultValue:=False),
     DataField("login_name", True)>
    Protected m_LoginName As String
    Public Property LoginName() As String
      Get
        Return Me.m_LoginName
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Me.m_LoginName, Value, NameOf(LoginName), True)
      End Set
    End Property

    ''' <summary>
    ''' The field and its data member are named TranactionDate, and the setter passes that literal
    ''' instead of NameOf, so SetFieldValue receives the serialized name rather than the property
    ''' name TransactionDate; renaming the field or member changes the wire contract.
    ''' </summary>
    <DataMember(Name:="TranactionDate", EmitDefaultValue:=False),
     DataField("trans_date", True)>
    Protected m_TranactionDate As InsDateTime
    Public Property TransactionDate() As InsDateTime
      Get
        Return Me.m_TranactionDate
      End Get
      Set(ByVal Value As InsDateTime)
        Me.SetFieldValue(Me.m_TranactionDate, Value, "TranactionDate", True)
      End Set
    End Property

    <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False),
     DataField("eff_date", True)>
    Protected m_EffectiveDate As InsDateTime
    Public Property EffectiveDate() As InsDateTime
      Get
        Return Me.m_EffectiveDate
      End Get
      Set(ByVal Value As InsDateTime)
        Me.SetFieldValue(Me.m_EffectiveDate, Value, NameOf(EffectiveDate), True)
      End Set
    End Property

    <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False),
     DataField("exp_date", True)>
    Protected m_ExpirationDate As InsDateTime
    Public Property ExpirationDate() As InsDateTime
      Get
        Return Me.m_ExpirationDate
      End Get
      Set(ByVal Value As InsDateTime)
        Me.SetFieldValue(Me.m_ExpirationDate, Value, NameOf(ExpirationDate), True)
      End Set
    End Property

    <DataMember(Name:="TransactionType", EmitDefaultValue:=False),
     DataField("transaction_type", True)>
    Protected m_TransactionType As String
    Public Property TransactionType() As String
      Get
        Return Me.m_TransactionType
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Me.m_TransactionType, Value, NameOf(TransactionType), True)
      End Set
    End Property

    <DataMember(Name:="InsuredName", EmitDefaultValue:=False),
     DataField("insured_name", True)>
    Protected m_InsuredName As String
    Public Property InsuredName() As String
      Get
        Return Me.m_InsuredName
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Me.m_InsuredName, Value, NameOf(InsuredName), True)
      End Set
    End Property

    <DataMember(Name:="AgencyName", EmitDefaultValue:=False),
     DataField("agency_name", True)>
    Protected m_AgencyName As String
    Public Property AgencyName() As String
      Get
        Return Me.m_AgencyName
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Me.m_AgencyName, Value, NameOf(AgencyName), True)
      End Set
    End Property

    <DataMember(Name:="RenewalVer", EmitDefaultValue:=False),
     DataField("renewal_ver", True)>
    Protected m_RenewalVer As Integer
    Public Property RenewalVer() As Integer
      Get
        Return Me.m_RenewalVer
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Me.m_RenewalVer, Value, NameOf(RenewalVer), True)
      End Set
    End Property

    <DataMember(Name:="ProducerName", EmitDefaultValue:=False),
     DataField("producer_name", True)>
    Protected m_ProducerName As String
    Public Property ProducerName() As String
      Get
        Return Me.m_ProducerName
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Me.m_ProducerName, Value, NameOf(ProducerName), True)
      End Set
    End Property

    ''' <summary>
    ''' PaidInFull is tied to the paid_in_full column, while PayInFull below is a separate flag;
    ''' setting one does not change the other.
    ''' </summary>
    <DataMember(Name:="PaidInFull", EmitDefaultValue:=False),
     DataField("paid_in_full", True)>
    Protected m_PaidInFull As Boolean
    Public Property PaidInFull As Boolean
      Get
        Return Me.m_PaidInFull
      End Get
      Set(value As Boolean)
        Me.SetFieldValue(m_PaidInFull, value, NameOf(PaidInFull), True)
      End Set
    End Property

    ''' <summary>
    ''' This flag has no DataField attribute, so it travels in serialized form but is not mapped to
    ''' a column by attribute.
    ''' </summary>
    <DataMember(Name:="PayInFull", EmitDefaultValue:=False)>
    Protected m_PayInFull As Boolean
    Public Property PayInFull As Boolean
      Get
        Return Me.m_PayInFull
      End Get
      Set(value As Boolean)
        Me.SetFieldValue(Me.m_PayInFull, value, NameOf(Me.PayInFull), True)
      End Set
    End Property

    ''' <summary>
    ''' Exposed as PaidAmount but mapped to column prior_payment_amt.
    ''' </summary>
    <DataMember(Name:="PaidAmount", EmitDefaultValue:=False),
     DataField("prior_payment_amt", True)>
    Protected m_PaidAmount As Decimal
    Public Property PaidAmount As Decimal
      Get
        Return Me.m_PaidAmount
      End Get
      Set(value As Decimal)
        Me.SetFieldValue(Me.m_PaidAmount, value, NameOf(PaidAmount), True)
      End Set
    End Property

    ''' <summary>
    ''' Like PayInFull, Balance has no DataField; it is serialized, but nothing in this class
    ''' computes it from GrossAmount or PaidAmount.
    ''' </summary>
    <DataMember(Name:="Balance", EmitDefaultValue:=False)>
    Protected m_Balance As Decimal
    ''' <summary>
    ''' This field is Private, unlike the other backing fields, and has its own data member; it
    ''' stays Nothing after construction, and after deserializing input that lacks it, until the
    ''' property getter first runs.
    ''' </summary>
    <DataMember(Name:="AgencyBillCommissionPaymentLinks", EmitDefaultValue:=False)>
    Private m_AgencyBillCommissionPaymentLinks As InsCollection(Of AgencyBillCommissionPaymentLink)
    Public Property Balance As Decimal
      Get
        Return Me.m_Balance
      End Get
      Set(value As Decimal)
        Me.SetFieldValue(Me.m_Balance, value, NameOf(Balance), True)
      End Set
    End Property

    Public Property AgencyBillCommissionPaymentLinks() As InsCollection(Of AgencyBillCommissionPaymentLink)
      Get
        ' The collection is created on first read, so the getter never returns Nothing and callers
        ' can add links directly; an instance whose getter was never read keeps Nothing and, with
        ' EmitDefaultValue False, writes no links member at all.
        If Me.m_AgencyBillCommissionPaymentLinks Is Nothing Then Me.m_AgencyBillCommissionPaymentLinks = New InsCollection(Of AgencyBillCommissionPaymentLink)()
        Return Me.m_AgencyBillCommissionPaymentLinks
      End Get
      Set(ByVal Value As InsCollection(Of AgencyBillCommissionPaymentLink))
        ' This is the only setter in the class that passes False as SetFieldValue's last argument;
        ' a Nothing left in the field is replaced by a new empty collection on the next read.
        Me.SetFieldValue(Me.m_AgencyBillCommissionPaymentLinks, Value, NameOf(AgencyBillCommissionPaymentLinks), False)
      End Set
    End Property
#End Region

#Region " Serialization Events "

    ''' <summary>
    ''' Runs just before writing. Whitespace-only Description, InsuredName, PolicyNumber and
    ''' LoginName become Nothing, and empty dates are put in their nothing state, so with
    ''' EmitDefaultValue False those strings are left out; a Description of three spaces, for
    ''' example, is written as absent. Fields are set directly, bypassing SetFieldValue.
    ''' </summary>
    <OnSerializing>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
      If String.IsNullOrWhiteSpace(Me.m_InsuredName) Then Me.m_InsuredName = Nothing
      If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then Me.m_PolicyNumber = Nothing
      If String.IsNullOrWhiteSpace(Me.m_LoginName) Then Me.m_LoginName = Nothing
      If Me.m_TranactionDate.IsEmpty Then Me.m_TranactionDate.SetToNothing()
      If Me.m_EffectiveDate.IsEmpty Then Me.m_EffectiveDate.SetToNothing()
      If Me.m_ExpirationDate.IsEmpty Then Me.m_ExpirationDate.SetToNothing()
      If Me.m_AccountingDate.IsEmpty Then Me.m_AccountingDate.SetToNothing()
    End Sub

    ''' <summary>
    ''' Runs after writing and undoes the blanking so the live object again holds String.Empty and
    ''' empty dates; a Description that held three spaces before serializing now holds String.Empty,
    ''' not the spaces.
    ''' </summary>
    <OnSerialized>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
      If Me.m_InsuredName Is Nothing Then Me.m_InsuredName = String.Empty
      If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
      If Me.m_LoginName Is Nothing Then Me.m_LoginName = String.Empty
      If Me.m_TranactionDate.IsNothing Then Me.m_TranactionDate.SetToEmpty()
      If Me.m_AccountingDate.IsNothing Then Me.m_AccountingDate.SetToEmpty()
      If Me.m_EffectiveDate.IsNothing Then Me.m_EffectiveDate.SetToEmpty()
      If Me.m_ExpirationDate.IsNothing Then Me.m_ExpirationDate.SetToEmpty()
    End Sub

    ''' <summary>
    ''' The deserializer does not run New, so members absent from the input arrive as Nothing; this
    ''' restores String.Empty for the four strings and empty dates for the four InsDateTime fields.
    ''' TransactionType, AgencyName and ProducerName are not handled here and may stay Nothing.
    ''' </summary>
    <OnDeserialized>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
      If Me.m_InsuredName Is Nothing Then Me.m_InsuredName = String.Empty
      If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
      If Me.m_LoginName Is Nothing Then Me.m_LoginName = String.Empty
      If Me.m_TranactionDate.IsNothing Then Me.m_TranactionDate.SetToEmpty()
      If Me.m_AccountingDate.IsNothing Then Me.m_AccountingDate.SetToEmpty()
      If Me.m_EffectiveDate.IsNothing Then Me.m_EffectiveDate.SetToEmpty()
      If Me.m_ExpirationDate.IsNothing Then Me.m_ExpirationDate.SetToEmpty()
    End Sub

#End Region

  End Class

End Namespace
