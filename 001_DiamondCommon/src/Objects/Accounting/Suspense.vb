' Defines serializable data objects for suspense accounts and for the suspended cash entries held
' in them. DataField attributes tie fields to database columns, and DataMember attributes give
' them their serialized names. Every property setter passes its backing field, the new value and
' the property's name to the inherited SetFieldValue instead of assigning the field itself. Around
' data contract serialization, blank strings are swapped to Nothing so they are left out, then set
' back to String.Empty once writing or reading is done. SuspenseAccountCash also lists its three
' nested objects through a lazily built Children list, and SuspenseEntity adds only a data
' contract to Entity.
Option Strict On
Option Explicit On

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Billing

Namespace Objects.Accounting

#Region " SuspenseAccount Class "

    ''' <summary>
    ''' One suspense account row from the SuspenseAccount table on the company connection, keyed by
    ''' suspenseaccount_id. It links a bank account, a name and an address by id and carries the
    ''' account name and bank name as text. display_name is named in DataFieldMissing, but no field
    ''' in this class maps it.
    ''' </summary>
    <Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "SuspenseAccount")> _
    <DataTable("Connection_Company", "SuspenseAccount", "suspenseaccount_id", "suspenseaccount_id")> _
    <DataFieldMissing("display_name")> _
    Public Class SuspenseAccount : Inherits InsObject

        ''' <summary>
        ''' Key column. With EmitDefaultValue:=False an unsaved account whose id is 0 writes no
        ''' SuspenseAccountId member at all, and on reading the field keeps the Integer default of
        ''' 0, so the value round-trips unchanged.
        ''' </summary>
        <DataField("suspenseaccount_id")> _
        <System.Runtime.Serialization.DataMember(Name:="SuspenseAccountId", EmitDefaultValue:=False)> _
        Protected m_SuspenseAccountId As Integer

        ''' <summary>
        ''' The bank account, name and address links are plain integer ids; no related object is
        ''' held here. Like the key, each one starts at 0 and is omitted from serialized output
        ''' while it is 0.
        ''' </summary>
        <DataField("bankaccount_id")> _
        <System.Runtime.Serialization.DataMember(Name:="BankAccountId", EmitDefaultValue:=False)> _
        Protected m_BankAccountId As Integer

        <DataField("name_id")> _
        <System.Runtime.Serialization.DataMember(Name:="NameId", EmitDefaultValue:=False)> _
        Protected m_NameId As Integer

        <DataField("address_id")> _
        <System.Runtime.Serialization.DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
        Protected m_AddressId As Integer

        ''' <summary>
        ''' Unlike the id columns, both text columns pass True as the second DataField argument, and
        ''' they start at String.Empty rather than Nothing.
        ''' </summary>
        <DataField("suspenseaccount_name", True)> _
       <System.Runtime.Serialization.DataMember(Name:="SuspenseAccountName", EmitDefaultValue:=False)> _
       Protected m_SuspenseAccountName As String = String.Empty

        <DataField("bank_name", True)> _
       <System.Runtime.Serialization.DataMember(Name:="BankName", EmitDefaultValue:=False)> _
       Protected m_BankName As String = String.Empty

        ''' <summary>
        ''' Each setter passes the literal "SuspenseAccountId" as text, and the compiler does not
        ''' tie that literal to the property, so renaming a property means editing the string by
        ''' hand too.
        ''' </summary>
        Public Property SuspenseAccountId As Integer
            Get
                Return m_SuspenseAccountId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_SuspenseAccountId, value, "SuspenseAccountId", True)
            End Set
        End Property

        Public Property BankAccountId As Integer
            Get
                Return m_BankAccountId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_BankAccountId, value, "BankAccountId", True)
            End Set
        End Property

        Public Property NameId As Integer
            Get
                Return m_NameId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_NameId, value, "NameId", True)
            End Set
        End Property

        Public Property AddressId As Integer
            Get
                Return m_AddressId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_AddressId, value, "AddressId", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the field exactly as stored; the String.Empty default comes from the
        ''' field initializer and the serialization hooks below, not from this property.
        ''' </summary>
        Public Property SuspenseAccountName As String
            Get
                Return m_SuspenseAccountName
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_SuspenseAccountName, value, "SuspenseAccountName", True)
            End Set
        End Property

        Public Property BankName As String
            Get
                Return m_BankName
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_BankName, value, "BankName", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the object is written. Whitespace-only names become Nothing, and since
        ''' Nothing is the default for a String, EmitDefaultValue:=False then drops the member. For
        ''' example, a BankName of "   " is not written at all. The hook assigns fields directly, so
        ''' SetFieldValue is not called for these changes.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_SuspenseAccountName) Then m_SuspenseAccountName = Nothing
            If String.IsNullOrWhiteSpace(m_BankName) Then m_BankName = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back wherever the field is Nothing. A name that
        ''' held only spaces, such as "  ", therefore ends up as String.Empty rather than its
        ''' original text, so serializing the object also changes it.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_SuspenseAccountName Is Nothing Then m_SuspenseAccountName = String.Empty
            If m_BankName Is Nothing Then m_BankName = String.Empty
        End Sub

        ''' <summary>
        ''' The data contract serializer does not run field initializers when it reads, so a name
        ''' that was omitted arrives as Nothing. This restores the String.Empty that a newly
        ''' constructed object would hold.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_SuspenseAccountName Is Nothing Then m_SuspenseAccountName = String.Empty
            If m_BankName Is Nothing Then m_BankName = String.Empty
        End Sub

    End Class

#End Region

#Region " SuspenseEntity Class "

    ''' <summary>
    ''' Adds no members to Entity; it only gives the type the same data contract namespace as the
    ''' other objects in this file.
    ''' </summary>
    <Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class SuspenseEntity : Inherits Entity

    End Class


#End Region

#Region " SuspenseAccountCash "

    ''' <summary>
    ''' One suspended cash entry from AccountingSuspendedCash, keyed by accountingsuspendedcash_id.
    ''' It holds the suspense account the cash sits in, ids for transfers and adjustments, check and
    ''' payor details, and the amount. Fields without a DataField attribute travel only through the
    ''' data contract; no column attribute here maps them.
    ''' </summary>
    <Serializable()> _
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "AccountingSuspendedCash")> _
    <DataTable("connection_company", "AccountingSuspendedCash", "accountingsuspendedcash_id", "accountingsuspendedcash_id")> _
    <Diamond.Common.Attributes.DataFieldMissing("transfer_num")> _
    Public Class SuspenseAccountCash : Inherits InsTableObject

        ''' <summary>
        ''' The suspense account this entry belongs to. It is separate from
        ''' AccountingSuspendedCashId further down, which is this entry's own key.
        ''' </summary>
        <DataField("suspenseaccount_id")> _
        <System.Runtime.Serialization.DataMember(Name:="SuspenseAccountId", EmitDefaultValue:=False)> _
        Protected m_SuspenseAccountId As Integer

        ''' <summary>
        ''' Ids of other suspended cash entries, held as plain integers. They start at 0, and 0 is
        ''' omitted from serialized output.
        ''' </summary>
        <DataField("adjust_accountingsuspendedcash_id")> _
        <System.Runtime.Serialization.DataMember(Name:="AdjustAccountingSuspendedCashId", EmitDefaultValue:=False)> _
        Protected m_AdjustAccountingSuspendedCashId As Integer

        <DataField("partialadjust_accountingsuspendedcash_id")> _
        <System.Runtime.Serialization.DataMember(Name:="PartialAdjustAccountingSuspendedCashId", EmitDefaultValue:=False)> _
        Protected m_PartialAdjustAccountingSuspendedCashId As Integer

        <DataField("billingcashtype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="BillingCashTypeId", EmitDefaultValue:=False)> _
        Protected m_BillingCashTypeId As Integer

        <DataField("billingcashinsource_id")> _
        <System.Runtime.Serialization.DataMember(Name:="BillingCashInSourceId", EmitDefaultValue:=False)> _
        Protected m_BillingCashInSourceId As Integer

        ''' <summary>
        ''' TransferToPolicyId and TransferToSuspenseAccountId are independent fields; nothing in
        ''' this class checks how they are combined.
        ''' </summary>
        <DataField("transfer_to_policy_id")> _
        <System.Runtime.Serialization.DataMember(Name:="TransferToPolicyId", EmitDefaultValue:=False)> _
        Protected m_TransferToPolicyId As Integer

        <DataField("transfer_to_suspenseaccount_id")> _
        <System.Runtime.Serialization.DataMember(Name:="TransferToSuspenseAccountId", EmitDefaultValue:=False)> _
        Protected m_TransferToSuspenseAccountId As Integer

        <DataField("name_id")> _
        <System.Runtime.Serialization.DataMember(Name:="NameId", EmitDefaultValue:=False)> _
        Protected m_NameId As Integer

        <DataField("users_id")> _
        <System.Runtime.Serialization.DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Integer

        <DataField("checkitem_id")> _
        <System.Runtime.Serialization.DataMember(Name:="CheckItemId", EmitDefaultValue:=False)> _
        Protected m_CheckItemId As Integer

        <DataField("billingreason_id")> _
        <System.Runtime.Serialization.DataMember(Name:="BillingReasonId", EmitDefaultValue:=False)> _
        Protected m_BillingReasonId As Integer

        <DataField("accountingsuspendedcashstatus_id")> _
        <System.Runtime.Serialization.DataMember(Name:="AccountingSuspendedCashStatusId", EmitDefaultValue:=False)> _
        Protected m_AccountingSuspendedCashStatusId As Integer

        ''' <summary>
        ''' An unset PostDate holds Date.MinValue, the type's default, so EmitDefaultValue:=False
        ''' leaves it out of the serialized form.
        ''' </summary>
        <DataField("post_date")> _
        <System.Runtime.Serialization.DataMember(Name:="PostDate", EmitDefaultValue:=False)> _
        Protected m_PostDate As Date

        ''' <summary>
        ''' BillingCashId, SuspenseCashId and TransferNum have a DataMember but no DataField, so
        ''' they are serialized without any column attribute. The class-level DataFieldMissing names
        ''' transfer_num.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="BillingCashId", EmitDefaultValue:=False)> _
        Protected m_BillingCashId As Integer

        <System.Runtime.Serialization.DataMember(Name:="SuspenseCashId", EmitDefaultValue:=False)> _
        Protected m_SuspenseCashId As Integer

        <System.Runtime.Serialization.DataMember(Name:="TransferNum", EmitDefaultValue:=False)> _
        Protected m_TransferNum As Integer

        ''' <summary>
        ''' check_number is declared without the True flag that payor_name and the other text
        ''' columns below pass.
        ''' </summary>
        <DataField("check_number")> _
       <System.Runtime.Serialization.DataMember(Name:="CheckNumber", EmitDefaultValue:=False)> _
       Protected m_CheckNumber As String = String.Empty

        <DataField("payor_name", True)> _
        <System.Runtime.Serialization.DataMember(Name:="PayorName", EmitDefaultValue:=False)> _
        Protected m_PayorName As String = String.Empty

        ''' <summary>
        ''' The column is policyno, while the serialized name is PolicyNumber.
        ''' </summary>
        <DataField("policyno")> _
        <System.Runtime.Serialization.DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyNumber As String = String.Empty

        ''' <summary>
        ''' Balance, PostSuspensePaymentToPolicy, PolicyId and IsAutomated have no column attribute.
        ''' A zero balance or a False flag is omitted when serialized and reads back as that same
        ''' default.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Balance", EmitDefaultValue:=False)> _
        Protected m_Balance As Decimal

        <System.Runtime.Serialization.DataMember(Name:="PostSuspensePaymentToPolicy", EmitDefaultValue:=False)> _
        Protected m_PostSuspensePaymentToPolicy As Boolean

        <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        <System.Runtime.Serialization.DataMember(Name:="IsAutomated", EmitDefaultValue:=False)> _
        Protected m_IsAutomated As Boolean

        ''' <summary>
        ''' Amount is mapped to a column, unlike Balance. The two are separate fields, and nothing
        ''' in this class computes one from the other.
        ''' </summary>
        <DataField("amount")> _
        <System.Runtime.Serialization.DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Decimal

        <DataField("transfer_from_suspenseaccount_id")> _
        <System.Runtime.Serialization.DataMember(Name:="TransferFromSuspenseAccountId", EmitDefaultValue:=False)> _
        Protected m_TransferFromSuspenseAccountId As Integer

        <DataField("billingchargescreditstype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)> _
        Protected m_BillingChargesCreditsTypeId As Integer

        <DataField("accountingbatch_id")> _
        <System.Runtime.Serialization.DataMember(Name:="AccountingBatchId", EmitDefaultValue:=False)> _
        Protected m_AccountingBatchId As Integer

        ''' <summary>
        ''' This entry's own key; it is the column the DataTable attribute names twice.
        ''' </summary>
        <DataField("accountingsuspendedcash_id")> _
        <System.Runtime.Serialization.DataMember(Name:="AccountingSuspendedCashId", EmitDefaultValue:=False)> _
        Protected m_AccountingSuspendedCashId As Integer

        ''' <summary>
        ''' The serialized names of these text columns do not match the columns: dscr becomes
        ''' Description, status becomes AccountingCashStatusDscr, and payment_type becomes Type.
        ''' </summary>
        <DataField("user", True)> _
        <System.Runtime.Serialization.DataMember(Name:="User", EmitDefaultValue:=False)> _
        Protected m_User As String = String.Empty

        <DataField("dscr", True)> _
        <System.Runtime.Serialization.DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty

        <DataField("status", True)> _
        <System.Runtime.Serialization.DataMember(Name:="AccountingCashStatusDscr", EmitDefaultValue:=False)> _
        Protected m_AccountingCashStatusDscr As String = String.Empty

        <DataField("payment_type", True)> _
        <System.Runtime.Serialization.DataMember(Name:="Type", EmitDefaultValue:=False)> _
        Protected m_Type As String = String.Empty

        ''' <summary>
        ''' SubmitToCheckProcessing and BankAccountId are data contract members only; no DataField
        ''' maps them.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SubmitToCheckProcessing", EmitDefaultValue:=False)> _
        Protected m_SubmitToCheckProcessing As Boolean

        <System.Runtime.Serialization.DataMember(Name:="BankAccountId", EmitDefaultValue:=False)> _
        Protected m_BankAccountId As Integer

        ''' <summary>
        ''' These three object references stay Nothing until they are assigned, except Name, whose
        ''' getter creates one on first read. They are also listed by the Children property below.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Name", EmitDefaultValue:=False)> _
        Protected m_Name As Name

        <System.Runtime.Serialization.DataMember(Name:="CreditCardData", EmitDefaultValue:=False)> _
        Protected m_CreditCardData As Billing.CreditCard

        <System.Runtime.Serialization.DataMember(Name:="CheckPayee", EmitDefaultValue:=False)> _
        Protected m_CheckPayee As BillingAddressee

        ''' <summary>
        ''' All scalar setters in this class use the same form: the backing field, the value, the
        ''' property name as a literal, and True as the last argument.
        ''' </summary>
        Public Property SuspenseAccountId As Integer
            Get
                Return m_SuspenseAccountId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_SuspenseAccountId, value, "SuspenseAccountId", True)
            End Set
        End Property

        Public Property AdjustAccountingSuspendedCashId As Integer
            Get
                Return m_AdjustAccountingSuspendedCashId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_AdjustAccountingSuspendedCashId, value, "AdjustAccountingSuspendedCashId", True)
            End Set
        End Property

        Public Property PartialAdjustAccountingSuspendedCashId As Integer
            Get
                Return m_PartialAdjustAccountingSuspendedCashId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_PartialAdjustAccountingSuspendedCashId, value, "PartialAdjustAccountingSuspendedCashId", True)
            End Set
        End Property

        Public Property BillingCashTypeId As Integer
            Get
                Return m_BillingCashTypeId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_BillingCashTypeId, value, "BillingCashTypeId", True)
            End Set
        End Property

        Public Property BillingCashInSourceId As Integer
            Get
                Return m_BillingCashInSourceId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_BillingCashInSourceId, value, "BillingCashInSourceId", True)
            End Set
        End Property

        Public Property TransferToPolicyId As Integer
            Get
                Return m_TransferToPolicyId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_TransferToPolicyId, value, "TransferToPolicyId", True)
            End Set
        End Property

        Public Property TransferToSuspenseAccountId As Integer
            Get
                Return m_TransferToSuspenseAccountId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_TransferToSuspenseAccountId, value, "TransferToSuspenseAccountId", True)
            End Set
        End Property

        Public Property NameId As Integer
            Get
                Return m_NameId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_NameId, value, "NameId", True)
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property CheckItemId As Integer
            Get
                Return m_CheckItemId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_CheckItemId, value, "CheckItemId", True)
            End Set
        End Property

        Public Property BillingReasonId As Integer
            Get
                Return m_BillingReasonId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_BillingReasonId, value, "BillingReasonId", True)
            End Set
        End Property

        Public Property AccountingSuspendedCashStatusId As Integer
            Get
                Return m_AccountingSuspendedCashStatusId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_AccountingSuspendedCashStatusId, value, "AccountingSuspendedCashStatusId", True)
            End Set
        End Property

        ''' <summary>
        ''' Assigning Date.MinValue makes the field equal the type default, which the serializer
        ''' then omits.
        ''' </summary>
        Public Property PostDate As Date
            Get
                Return m_PostDate
            End Get
            Set(ByVal value As Date)
                MyBase.SetFieldValue(Of Date)(m_PostDate, value, "PostDate", True)
            End Set
        End Property

        Public Property BillingCashId As Integer
            Get
                Return m_BillingCashId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_BillingCashId, value, "BillingCashId", True)
            End Set
        End Property

        Public Property SuspenseCashId As Integer
            Get
                Return m_SuspenseCashId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_SuspenseCashId, value, "SuspenseCashId", True)
            End Set
        End Property

        Public Property TransferNum As Integer
            Get
                Return m_TransferNum
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_TransferNum, value, "TransferNum", True)
            End Set
        End Property

        Public Property CheckNumber As String
            Get
                Return m_CheckNumber
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_CheckNumber, value, "CheckNumber", True)
            End Set
        End Property

        Public Property PayorName As String
            Get
                Return m_PayorName
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_PayorName, value, "PayorName", True)
            End Set
        End Property

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Balance is stored exactly as set; the class neither derives it from Amount nor checks it
        ''' against Amount.
        ''' </summary>
        Public Property Balance As Decimal
            Get
                Return m_Balance
            End Get
            Set(ByVal value As Decimal)
                MyBase.SetFieldValue(Of Decimal)(m_Balance, value, "Balance", True)
            End Set
        End Property

        Public Property PostSuspensePaymentToPolicy As Boolean
            Get
                Return m_PostSuspensePaymentToPolicy
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_PostSuspensePaymentToPolicy, value, "PostSuspensePaymentToPolicy", True)
            End Set
        End Property

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property IsAutomated As Boolean
            Get
                Return m_IsAutomated
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_IsAutomated, value, "IsAutomated", True)
            End Set
        End Property

        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                MyBase.SetFieldValue(Of Decimal)(m_Amount, value, "Amount", True)
            End Set
        End Property

        Public Property TransferFromSuspenseAccountId As Integer
            Get
                Return m_TransferFromSuspenseAccountId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_TransferFromSuspenseAccountId, value, "TransferFromSuspenseAccountId", True)
            End Set
        End Property

        Public Property BillingChargesCreditsTypeId As Integer
            Get
                Return m_BillingChargesCreditsTypeId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_BillingChargesCreditsTypeId, value, "BillingChargesCreditsTypeId", True)
            End Set
        End Property

        Public Property AccountingBatchId As Integer
            Get
                Return m_AccountingBatchId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_AccountingBatchId, value, "AccountingBatchId", True)
            End Set
        End Property

        Public Property AccountingSuspendedCashId As Integer
            Get
                Return m_AccountingSuspendedCashId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_AccountingSuspendedCashId, value, "AccountingSuspendedCashId", True)
            End Set
        End Property

        Public Property User As String
            Get
                Return m_User
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_User, value, "User", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property AccountingCashStatusDscr As String
            Get
                Return m_AccountingCashStatusDscr
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_AccountingCashStatusDscr, value, "AccountingCashStatusDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' Type is a keyword in Visual Basic, so the property name is bracketed here; the string
        ''' passed to SetFieldValue is the plain "Type".
        ''' </summary>
        Public Property [Type] As String
            Get
                Return m_Type
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_Type, value, "Type", True)
            End Set
        End Property

        Public Property SubmitToCheckProcessing As Boolean
            Get
                Return m_SubmitToCheckProcessing
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_SubmitToCheckProcessing, value, "SubmitToCheckProcessing", True)
            End Set
        End Property

        Public Property BankAccountId As Integer
            Get
                Return m_BankAccountId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_BankAccountId, value, "BankAccountId", True)
            End Set
        End Property

        Public Property Name As Name
            Get
                ' On first read, an empty Name is created so the getter never returns Nothing, and
                ' ResetIsChanged is called on it before it is returned.
                If (m_Name Is Nothing) Then
                    m_Name = New Name
                    m_Name.ResetIsChanged()
                End If
                Return m_Name
            End Get
            Set(ByVal value As Name)
                ' Unlike the scalar setters, the three object setters pass False as the last
                ' argument. Whatever this setter stores, the getter replaces a Nothing field with
                ' a new Name on the next read.
                MyBase.SetFieldValue(Of Name)(m_Name, value, "Name", False)
            End Set
        End Property

        Public Property CreditCardData As Billing.CreditCard
            Get
                ' There is no lazy creation here, unlike Name: the getter returns Nothing until a
                ' card object is assigned. CheckPayee behaves the same way.
                Return m_CreditCardData
            End Get
            Set(ByVal value As Billing.CreditCard)
                MyBase.SetFieldValue(Of Billing.CreditCard)(m_CreditCardData, value, "CreditCardData", False)
            End Set
        End Property

        Public Property CheckPayee As BillingAddressee
            Get
                Return m_CheckPayee
            End Get
            Set(ByVal value As BillingAddressee)
                MyBase.SetFieldValue(Of BillingAddressee)(m_CheckPayee, value, "CheckPayee", False)
            End Set
        End Property

        ''' <summary>
        ''' NonSerialized keeps the cached list out of binary serialization, and it has no
        ''' DataMember, so it is not in the data contract either. After a round trip it is Nothing
        ''' and gets rebuilt on the next read of Children.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of SuspenseAccountCash)

        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built once and cached. The list starts from MyBase.Children and adds one entry
                ' for each nested object, each with a getter lambda and a setter lambda so the
                ' entry can be read and replaced by name. A new nested property must be added here
                ' to appear in this list.
                If (m_Children Is Nothing) Then
                    m_Children = New Children(Of SuspenseAccountCash)(MyBase.Children)
                    ' This lambda goes through the lazy Name getter, so reading the entry creates
                    ' an empty Name when none exists; the other two entries can return Nothing.
                    m_Children.Add("Name", Function(x) x.Name, Sub(x, y) x.Name = y)
                    m_Children.Add("CreditCardData", Function(x) x.CreditCardData, Sub(x, y) x.CreditCardData = y)
                    m_Children.Add("CheckPayee", Function(x) x.CheckPayee, Sub(x, y) x.CheckPayee = y)
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Same pattern as SuspenseAccount, applied to the seven string fields: whitespace-only
        ''' text becomes Nothing, so EmitDefaultValue:=False drops it. For example, a CheckNumber of
        ''' "" and a Type of " " are both omitted. Name, CreditCardData and CheckPayee are not
        ''' touched, and the fields are assigned directly rather than through the setters.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_CheckNumber) Then m_CheckNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PayorName) Then m_PayorName = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_User) Then m_User = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_AccountingCashStatusDscr) Then m_AccountingCashStatusDscr = Nothing
            If String.IsNullOrWhiteSpace(m_Type) Then m_Type = Nothing

        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing. Text that was blank but not empty, such as " ",
        ''' does not come back, so after serialization those fields hold String.Empty. A new string
        ''' field must be added to all three hooks to keep them matched.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
            If m_PayorName Is Nothing Then m_PayorName = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_User Is Nothing Then m_User = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_AccountingCashStatusDscr Is Nothing Then m_AccountingCashStatusDscr = String.Empty
            If m_Type Is Nothing Then m_Type = String.Empty

        End Sub

        ''' <summary>
        ''' Deserialization skips the field initializers, so any string member that was omitted
        ''' arrives as Nothing; this resets it to String.Empty. Omitted Integer, Decimal, Boolean
        ''' and Date members keep their type defaults, which are exactly the values that caused them
        ''' to be omitted.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
            If m_PayorName Is Nothing Then m_PayorName = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_User Is Nothing Then m_User = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_AccountingCashStatusDscr Is Nothing Then m_AccountingCashStatusDscr = String.Empty
            If m_Type Is Nothing Then m_Type = String.Empty

        End Sub

    End Class

#End Region

End Namespace
