' Holds one audit record for a payment handled by a payment processor. Each protected field
' carries two attributes: DataField gives it a column-style name, and DataMember gives it a
' data-contract name, so the object can be mapped to storage and also serialized. Getters read the
' fields directly, and setters write through inherited helpers rather than assigning. Every member
' sets EmitDefaultValue to False, so zero numbers, unset dates and Nothing strings are left out of
' serialized output. Three serialization callbacks wrap that process so blank Description and
' VendorTransactionId values are dropped from the output but come back as empty strings.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing

''' <summary>
''' The DataTable attribute points at the paymentprocessorpaymentaudit_id column, which is the same
''' column the primary-key field below is mapped to. Keep the two in step if the key is renamed.
''' </summary>
<Serializable()>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("connection_company", "PaymentProcessorPaymentAudit", "paymentprocessorpaymentaudit_id", {"paymentprocessorpaymentaudit_id"})>
Public Class PaymentProcessorPaymentAudit : Inherits InsTableObject

#Region "Private Variables"
    ''' <summary>
    ''' Integer fields stay 0 until they are set. With EmitDefaultValue False, a value of 0 is not
    ''' written when serialized, and a receiver that finds no element keeps 0.
    ''' </summary>
    <DataField("paymentprocessorpaymentaudit_id")> _
    <DataMember(Name:="PaymentProcessorPaymentAuditId", EmitDefaultValue:=False)>
    Protected m_PaymentProcessorPaymentAuditId As Integer

    <DataField("policy_id")> _
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Protected m_PolicyId As Integer

    <DataField("billingcash_num")> _
    <DataMember(Name:="BillingCashNum", EmitDefaultValue:=False)>
    Protected m_BillingCashNum As Integer

    <DataField("amount")> _
    <DataMember(Name:="Amount", EmitDefaultValue:=False)>
    Protected m_Amount As Decimal

    ''' <summary>
    ''' Starts as String.Empty so a new object never returns Nothing here. Deserialization does not
    ''' run this initializer, which is why OnDeserializedMethod restores the value.
    ''' </summary>
    <DataField("dscr")> _
    <DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String = String.Empty

    <DataField("users_id")> _
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Protected m_UsersId As Integer

    <DataField("paymentprocessor_id")> _
    <DataMember(Name:="PaymentProcessorId", EmitDefaultValue:=False)>
    Protected m_PaymentProcessorId As Integer

    <DataField("vendor_transactionid")> _
    <DataMember(Name:="VendorTransactionId", EmitDefaultValue:=False)>
    Protected m_VendorTransactionId As String = String.Empty

    ''' <summary>
    ''' Starts as String.Empty like Description, but the serialization callbacks below do not touch
    ''' it, so only the EmitDefaultValue rule applies to it.
    ''' </summary>
    <DataField("vendor_authorization_code")> _
    <DataMember(Name:="VendorAuthorizationCode", EmitDefaultValue:=False)>
    Protected m_VendorAuthorizationCode As String = String.Empty
    <DataField("accountingpayqueue_id")> _
    <DataMember(Name:="AccountingPayqueueId", EmitDefaultValue:=False)>
    Protected m_AccountingPayqueueId As Integer
    ''' <summary>
    ''' An enum field defaults to its underlying value 0, so a status of 0 is left out of serialized
    ''' output just like the integer fields.
    ''' </summary>
    <DataField("paymentprocessortransactionstatustype_id")> _
    <DataMember(Name:="PaymentProcessorTransactionStatusTypeId", EmitDefaultValue:=False)>
    Protected m_PaymentProcessorTransactionStatusTypeId As Enums.PaymentProcessor.TransactionStatusType
    'These are used for Saved Payment Methods
    <DataField("customer_profile_identifier")> _
    <DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)>
    Protected m_CustomerProfileId As String
    ''' <summary>
    ''' The two profile strings have no initializer and start as Nothing, unlike the other strings,
    ''' so code that reads them must allow for Nothing.
    ''' </summary>
    <DataField("payment_profile_identifier")> _
    <DataMember(Name:="PaymentProfileId", EmitDefaultValue:=False)>
    Protected m_PaymentProfileId As String
    <DataField("paymenttype_id")> _
    <DataMember(Name:="PaymentTypeId", EmitDefaultValue:=False)>
    Protected m_PaymentTypeId As Integer
    ''' <summary>
    ''' DateTime defaults to DateTime.MinValue, which counts as a default value and is left out of
    ''' serialized output.
    ''' </summary>
    <DataField("response_date")> _
    <DataMember(Name:="ResponseDate", EmitDefaultValue:=False)>
    Protected m_ResponseDate As DateTime

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Only calls the base constructor; all field defaults come from the initializers above.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Primary Key 
    ''' </summary>
    Public Property PaymentProcessorPaymentAuditId() As Integer
        Get
            Return m_PaymentProcessorPaymentAuditId
        End Get
        Set(ByVal Value As Integer)
            ' Setters pass the field, the new value and the property name to the inherited
            ' SetFieldValue instead of assigning directly, so whatever the base class does on a
            ' write happens for each property.
            SetFieldValue(Of Integer)(m_PaymentProcessorPaymentAuditId, Value, "PaymentProcessorPaymentAuditId", True)
        End Set
    End Property

    Public Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_PolicyId, Value, "PolicyId", True)
        End Set
    End Property

    Public Property BillingCashNum() As Integer
        Get
            Return m_BillingCashNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_BillingCashNum, Value, "BillingCashNum", True)
        End Set
    End Property

    Public Property Amount() As Decimal
        Get
            Return m_Amount
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(Of Decimal)(m_Amount, Value, "Amount", True)
        End Set
    End Property

    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_Description, Value, "Description", True)
        End Set
    End Property

    Public Property UsersId() As Integer
        Get
            Return m_UsersId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_UsersId, Value, "UsersId", True)
        End Set
    End Property

    Public Property PaymentProcessorId() As Integer
        Get
            Return m_PaymentProcessorId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_PaymentProcessorId, Value, "PaymentProcessorId", True)
        End Set
    End Property

    Public Property VendorTransactionId() As String
        Get
            Return m_VendorTransactionId
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_VendorTransactionId, Value, "VendorTransactionId", True)
        End Set
    End Property

    Public Property VendorAuthorizationCode() As String
        Get
            Return m_VendorAuthorizationCode
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_VendorAuthorizationCode, Value, "VendorAuthorizationCode", True)
        End Set
    End Property

    ''' <summary>
    ''' Primary Key to accounting pay queue Table
    ''' </summary>
    Public Property AccountingPayqueueId() As Integer
        Get
            Return m_AccountingPayqueueId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_AccountingPayqueueId, Value, "AccountingPayqueueId", True)
        End Set
    End Property

    Public Property PaymentProcessorTransactionStatusTypeId() As Enums.PaymentProcessor.TransactionStatusType
        Get
            Return m_PaymentProcessorTransactionStatusTypeId
        End Get
        Set(ByVal Value As Enums.PaymentProcessor.TransactionStatusType)
            SetFieldValue(Of Enums.PaymentProcessor.TransactionStatusType)(m_PaymentProcessorTransactionStatusTypeId, Value, "PaymentProcessorTransactionStatusTypeId", True)
        End Set
    End Property

    Public Property CustomerProfileId() As String
        Get
            Return m_CustomerProfileId
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_CustomerProfileId, Value, "CustomerProfileId", True)
        End Set
    End Property

    Public Property PaymentProfileId() As String
        Get
            Return m_PaymentProfileId
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_PaymentProfileId, Value, "PaymentProfileId", True)
        End Set
    End Property

    Public Property PaymentTypeId() As Integer
        Get
            Return m_PaymentTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_PaymentTypeId, Value, "PaymentTypeId", True)
        End Set
    End Property

    Public Property ResponseDate() As DateTime
        Get
            Return m_ResponseDate
        End Get
        Set(ByVal Value As DateTime)
            ' This is the only setter that uses SetFieldValue2 rather than SetFieldValue; keep
            ' that call if the property is changed.
            SetFieldValue2(Of DateTime)(m_ResponseDate, Value, "ResponseDate", True)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Runs just before serialization. Whitespace-only strings become Nothing so that, with
    ''' EmitDefaultValue False, the member is dropped from the output instead of being sent as blank
    ''' text.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        ' For example, a Description of three spaces becomes Nothing here and is omitted from the
        ' output. OnSerializedMethod then sets it to String.Empty, so the source object ends up
        ' holding "" rather than the original spaces.
        If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        If String.IsNullOrWhiteSpace(m_VendorTransactionId) Then m_VendorTransactionId = Nothing
    End Sub
    ''' <summary>
    ''' Runs after serialization finishes and replaces any Nothing left by OnSerializingMethod with
    ''' String.Empty, so both strings are non-null again.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_Description Is Nothing Then m_Description = String.Empty
        If m_VendorTransactionId Is Nothing Then m_VendorTransactionId = String.Empty
    End Sub
    ''' <summary>
    ''' When a string member was omitted, its field stays Nothing after deserialization because
    ''' field initializers are not run; this sets both strings back to String.Empty. Only these two
    ''' fields are handled, so CustomerProfileId, PaymentProfileId and VendorAuthorizationCode can
    ''' still be Nothing afterwards.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_Description Is Nothing Then m_Description = String.Empty
        If m_VendorTransactionId Is Nothing Then m_VendorTransactionId = String.Empty
    End Sub

End Class
End Namespace
