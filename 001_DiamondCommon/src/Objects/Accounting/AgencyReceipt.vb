' AgencyReceipt is an Entity whose fields are tied by attributes to database columns and a load
' procedure, and are also exposed as data contract members for serialization. Each property reads
' its backing field directly and sends every write through the inherited SetFieldValue. Three
' serialization callbacks share the same text fields and check date. Before serializing, blank
' values are set to Nothing so that EmitDefaultValue:=False leaves them out. After serializing and
' after deserializing, they are set back to String.Empty or an empty date, so in-memory code never
' has to test these strings for Nothing.
Namespace Objects.Accounting
''' <summary>
''' The contract namespace and name set how serialized receipts are identified, so changing either
''' breaks exchange with existing callers or stored data.
''' </summary>
<Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://vendor.example/common/objects/1.0", Name:="AccountingAgencyReceipt")>
<Attributes.DataTable("connection_company", "AccountingAgencyReceipts", "accountingagencyreceipts_id", "accountingagencyreceipts_id")>
<Attributes.DataSelect("connection_company", "assp_AccountingAgencyReceipts_Load", 1)>
<Attributes.DataFieldMissing(New String() {"added_date", "pcadded_date", "accountingsuspendedcash_id"})>
Public Class AgencyReceipt
    Inherits Entity
    ''' <summary>
    ''' Every Int32 member uses EmitDefaultValue:=False, so a value of 0 is left out of the
    ''' serialized output, and a reader that finds it missing sees 0 again.
    ''' </summary>
    <Attributes.DataField("accountingagencyreceipts_id")>
    <Runtime.Serialization.DataMember(Name:="AccountingAgencyReceiptId", EmitDefaultValue:=False)>
    Protected m_AccountingAgencyReceiptId As Int32
    <Attributes.DataField("company_id")>
    <Runtime.Serialization.DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
    Protected m_CompanyId As Int32
    <Attributes.DataField("state_id")>
    <Runtime.Serialization.DataMember(Name:="StateId", EmitDefaultValue:=False)>
    Protected m_StateId As Int32
    <Attributes.DataField("lob_id")>
    <Runtime.Serialization.DataMember(Name:="LobId", EmitDefaultValue:=False)>
    Protected m_LobId As Int32
    <Attributes.DataField("companystatelob_id")>
    <Runtime.Serialization.DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
    Protected m_CompanyStateLobId As Int32
    <Attributes.DataField("agency_id")>
    <Runtime.Serialization.DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
    Protected m_AgencyId As Int32
    <Attributes.DataField("billingcashinsource_id")>
    <Runtime.Serialization.DataMember(Name:="BillingCashInSourceId", EmitDefaultValue:=False)>
    Protected m_BillingCashInSourceId As Int32
    <Attributes.DataField("creditcardtype_id")>
    <Runtime.Serialization.DataMember(Name:="CreditCardTypeId", EmitDefaultValue:=False)>
    Protected m_CreditCardTypeId As Int32
    <Attributes.DataField("name_id")>
    <Runtime.Serialization.DataMember(Name:="NameId", EmitDefaultValue:=False)>
    Protected m_NameId As Int32
    <Attributes.DataField("address_id")>
    <Runtime.Serialization.DataMember(Name:="AddressId", EmitDefaultValue:=False)>
    Protected m_AddressId As Int32
    <Attributes.DataField("users_id")>
    <Runtime.Serialization.DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Protected m_UsersId As Int32
    ''' <summary>
    ''' The text fields start as String.Empty, and the serialization callbacks below restore that
    ''' state after each pass.
    ''' </summary>
    <Attributes.DataField("check_num")>
    <Runtime.Serialization.DataMember(Name:="CheckNum", EmitDefaultValue:=False)>
    Protected m_CheckNum As String = String.Empty
    ''' <summary>
    ''' The check date is handled by its own IsEmpty/IsNothing and SetToEmpty/SetToNothing methods
    ''' rather than by Nothing checks like the strings.
    ''' </summary>
    <Attributes.DataField("check_date")>
    <Runtime.Serialization.DataMember(Name:="CheckDate", EmitDefaultValue:=False)>
    Protected m_CheckDate As InsDateTime
    <Attributes.DataField("agency_code")>
    <Runtime.Serialization.DataMember(Name:="AgencyCode", EmitDefaultValue:=False)>
    Protected m_AgencyCode As String = String.Empty
    <Attributes.DataField("creditcardaccount_num")>
    <Runtime.Serialization.DataMember(Name:="CreditCardAccountNumber", EmitDefaultValue:=False)>
    Protected m_CreditCardAccountNumber As String = String.Empty
    <Attributes.DataField("creditcardexpdate")>
    <Runtime.Serialization.DataMember(Name:="CreditCardExpirationDate", EmitDefaultValue:=False)>
    Protected m_CreditCardExpirationDate As String = String.Empty
    ''' <summary>
    ''' A False status is left out of serialized output because EmitDefaultValue is False, and it
    ''' reads back as False.
    ''' </summary>
    <Attributes.DataField("status")>
    <Runtime.Serialization.DataMember(Name:="Status", EmitDefaultValue:=False)>
    Protected m_Status As Boolean
    <Attributes.DataField("amount")>
    <Runtime.Serialization.DataMember(Name:="Amount", EmitDefaultValue:=False)>
    Protected m_Amount As [Decimal]
    ''' <summary>
    ''' This field and m_BillingLocationId have no DataField attribute, so, unlike the other
    ''' members, they take part in serialization but are not mapped to a column here.
    ''' </summary>
    <Runtime.Serialization.DataMember(Name:="IsCreditCardDataSaved", EmitDefaultValue:=False)>
    Protected m_IsCreditCardDataSaved As Boolean = False
    <Runtime.Serialization.DataMember(Name:="BillingLocationId", EmitDefaultValue:=False)>
    Protected m_BillingLocationId As Int32

#Region "Properties"

    ''' <summary>
    ''' Every setter in this region uses the same pattern: it passes the backing field, the new
    ''' value, the property name taken from NameOf, and True. Using NameOf keeps the name string in
    ''' step if the property is renamed.
    ''' </summary>
    Public Property AccountingAgencyReceiptId() As Integer
        Get
            Return m_AccountingAgencyReceiptId
        End Get
        Set(value As Integer)
            SetFieldValue(m_AccountingAgencyReceiptId, value, NameOf(AccountingAgencyReceiptId), True)
        End Set
    End Property
    Public Property CompanyId() As Integer
        Get
            Return m_CompanyId
        End Get
        Set(value As Integer)
            SetFieldValue(m_CompanyId, value, NameOf(CompanyId), True)
        End Set
    End Property
    Public Property StateId() As Integer
        Get
            Return m_StateId
        End Get
        Set(value As Integer)
            SetFieldValue(m_StateId, value, NameOf(StateId), True)
        End Set
    End Property
    Public Property LobId() As Integer
        Get
            Return m_LobId
        End Get
        Set(value As Integer)
            SetFieldValue(m_LobId, value, NameOf(LobId), True)
        End Set
    End Property
    Public Property CompanyStateLobId() As Integer
        Get
            Return m_CompanyStateLobId
        End Get
        Set(value As Integer)
            SetFieldValue(m_CompanyStateLobId, value, NameOf(CompanyStateLobId), True)
        End Set
    End Property
    Public Property AgencyId() As Integer
        Get
            Return m_AgencyId
        End Get
        Set(value As Integer)
            SetFieldValue(m_AgencyId, value, NameOf(AgencyId), True)
        End Set
    End Property
    Public Property BillingCashInSourceId() As Integer
        Get
            Return m_BillingCashInSourceId
        End Get
        Set(value As Integer)
            SetFieldValue(m_BillingCashInSourceId, value, NameOf(BillingCashInSourceId), True)
        End Set
    End Property
    Public Property CreditCardTypeId() As Integer
        Get
            Return m_CreditCardTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(m_CreditCardTypeId, value, NameOf(CreditCardTypeId), True)
        End Set
    End Property
    Public Property NameId() As Integer
        Get
            Return m_NameId
        End Get
        Set(value As Integer)
            SetFieldValue(m_NameId, value, NameOf(NameId), True)
        End Set
    End Property
    Public Property AddressId() As Integer
        Get
            Return m_AddressId
        End Get
        Set(value As Integer)
            SetFieldValue(m_AddressId, value, NameOf(AddressId), True)
        End Set
    End Property
    Public Property UsersId() As Integer
        Get
            Return m_UsersId
        End Get
        Set(value As Integer)
            SetFieldValue(m_UsersId, value, NameOf(UsersId), True)
        End Set
    End Property
    ''' <summary>
    ''' The setter accepts Nothing as given. It stays Nothing in memory until a serialization or
    ''' deserialization callback turns it into String.Empty.
    ''' </summary>
    Public Property CheckNum() As String
        Get
            Return m_CheckNum
        End Get
        Set(value As String)
            SetFieldValue(m_CheckNum, value, NameOf(CheckNum), True)
        End Set
    End Property
    Public Property CheckDate() As InsDateTime
        Get
            Return m_CheckDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(m_CheckDate, value, NameOf(CheckDate), True)
        End Set
    End Property
    Public Property AgencyCode() As String
        Get
            Return m_AgencyCode
        End Get
        Set(value As String)
            SetFieldValue(m_AgencyCode, value, NameOf(AgencyCode), True)
        End Set
    End Property
    Public Property CreditCardAccountNumber() As String
        Get
            Return m_CreditCardAccountNumber
        End Get
        Set(value As String)
            SetFieldValue(m_CreditCardAccountNumber, value, NameOf(CreditCardAccountNumber), True)
        End Set
    End Property
    Public Property CreditCardExpirationDate() As String
        Get
            Return m_CreditCardExpirationDate
        End Get
        Set(value As String)
            SetFieldValue(m_CreditCardExpirationDate, value, NameOf(CreditCardExpirationDate), True)
        End Set
    End Property
    Public Property Status() As Boolean
        Get
            Return m_Status
        End Get
        Set(value As Boolean)
            SetFieldValue(m_Status, value, NameOf(Status), True)
        End Set
    End Property
    Public Property Amount() As [Decimal]
        Get
            Return m_Amount
        End Get
        Set(value As [Decimal])
            SetFieldValue(m_Amount, value, NameOf(Amount), True)
        End Set
    End Property
    Public Property IsCreditCardDataSaved() As Boolean
        Get
            Return m_IsCreditCardDataSaved
        End Get
        Set(value As Boolean)
            SetFieldValue(m_IsCreditCardDataSaved, value, NameOf(IsCreditCardDataSaved), True)
        End Set
    End Property
    Public Property BillingLocationId() As Integer
        Get
            Return m_BillingLocationId
        End Get
        Set(value As Integer)
            SetFieldValue(m_BillingLocationId, value, NameOf(BillingLocationId), True)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' This runs just before the object is written. It turns blank or whitespace-only strings into
    ''' Nothing, so the serializer leaves those members out. For example, a CheckNum of "   "
    ''' becomes Nothing and is not emitted. After OnSerializedMethod it is String.Empty, so the
    ''' original whitespace is not kept.
    ''' </summary>
    <Runtime.Serialization.OnSerializing>
    Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
        If String.IsNullOrWhiteSpace(m_CheckNum) Then
            m_CheckNum = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_AgencyCode) Then
            m_AgencyCode = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_CreditCardAccountNumber) Then
            m_CreditCardAccountNumber = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_CreditCardExpirationDate) Then
            m_CreditCardExpirationDate = Nothing
        End If
        ' An empty check date is set to its nothing state so that it is treated the same way as
        ' the blank strings while being written.
        If m_CheckDate.IsEmpty() Then
            m_CheckDate.SetToNothing()
        End If
    End Sub

    ''' <summary>
    ''' The object stays in use after it has been written, so this undoes OnSerializingMethod. Each
    ''' field set to Nothing goes back to String.Empty, and the check date goes back to empty.
    ''' Without this step, later callers could see Nothing where they expect an empty string.
    ''' </summary>
    <Runtime.Serialization.OnSerialized>
    Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
        If m_CheckNum Is Nothing Then
            m_CheckNum = String.Empty
        End If
        If m_AgencyCode Is Nothing Then
            m_AgencyCode = String.Empty
        End If
        If m_CreditCardAccountNumber Is Nothing Then
            m_CreditCardAccountNumber = String.Empty
        End If
        If m_CreditCardExpirationDate Is Nothing Then
            m_CreditCardExpirationDate = String.Empty
        End If
        ' Only a date that is in the nothing state is reset here. A date that holds a value is
        ' left as it is.
        If m_CheckDate.IsNothing() Then
            m_CheckDate.SetToEmpty()
        End If
    End Sub

    ''' <summary>
    ''' Deserialization does not run field initializers, so any string that was left out of the
    ''' stream arrives as Nothing. This restores the same String.Empty defaults that a newly
    ''' constructed object has.
    ''' </summary>
    <Runtime.Serialization.OnDeserialized>
    Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
        If m_CheckNum Is Nothing Then
            m_CheckNum = String.Empty
        End If
        If m_AgencyCode Is Nothing Then
            m_AgencyCode = String.Empty
        End If
        If m_CreditCardAccountNumber Is Nothing Then
            m_CreditCardAccountNumber = String.Empty
        End If
        If m_CreditCardExpirationDate Is Nothing Then
            m_CreditCardExpirationDate = String.Empty
        End If
        ' A check date that arrives in the nothing state becomes empty, which matches what
        ' OnSerializedMethod does after a write.
        If m_CheckDate.IsNothing() Then
            m_CheckDate.SetToEmpty()
        End If
    End Sub
End Class
End Namespace
