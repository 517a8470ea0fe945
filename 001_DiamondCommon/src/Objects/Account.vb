' Account is a serializable data object whose fields are tied to database columns by DataField and
' to data contract member names by DataMember. Each public property reads its protected field
' directly and writes through the inherited SetFieldValue helper. Three serialization callbacks
' manage the two external string fields. Before serializing, blank or whitespace-only values
' become Nothing so the contract omits them. After serializing and after deserializing, Nothing
' becomes String.Empty, so in memory these two strings are empty rather than null.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects
''' <summary>
''' The DataTable attribute names the "connection_company" table and the "client_id" and
''' "account_num" columns, which are also the DataField columns of m_ClientId and m_AccountNum
''' below.
''' </summary>
<Serializable()> _
<DataTable("connection_company", "Account", "", "client_id", "account_num")> _
<DataContract(Namespace:="http://schemas.example/common/objects/1.0")> _
Public Class Account
    Inherits InsObject


#Region " Fields "

    ''' <summary>
    ''' Because of EmitDefaultValue:=False, a zero integer is left out of the serialized output. On
    ''' deserialization the field then keeps its default of 0, so a zero survives the round trip.
    ''' </summary>
    <DataField("account_num")> _
    <DataMember(Name:="AccountNum", EmitDefaultValue:=False)> _
    Protected m_AccountNum As Int32

    <DataField("billingpayplan_id")> _
    <DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)> _
    Protected m_BillingPayPlanId As Int32

    <DataField("billmethod_id")> _
    <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> _
    Protected m_BillMethodId As Int32

    <DataField("billingrefundoption_id")> _
    <DataMember(Name:="BillingRefundOptionId", EmitDefaultValue:=False)> _
    Protected m_BillingRefundOptionId As Int32

    <DataField("client_id")> _
    <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
    Protected m_ClientId As Int32

    <DataField("current_billto_id")> _
    <DataMember(Name:="CurrentBilltoId", EmitDefaultValue:=False)> _
    Protected m_CurrentBilltoId As Int32

    <DataField("deduction_day")> _
    <DataMember(Name:="DeductionDay", EmitDefaultValue:=False)> _
    Protected m_DeductionDay As Int32

    <DataField("checkautorefundpayee_id")> _
    <DataMember(Name:="CurrentCheckAutoRefundPayeeId", EmitDefaultValue:=False)> _
    Protected m_CurrentCheckAutoRefundPayeeId As Integer

    ''' <summary>
    ''' Once OnSerializingMethod has run, this member is written only when it holds non-blank text.
    ''' </summary>
    <DataField("external_customer_account_number")> _
    <DataMember(Name:="ExternalCustomerAccountNumber", EmitDefaultValue:=False)>
    Protected m_ExternalCustomerAccountNumber As String

    <DataField("external_account_type")> _
    <DataMember(Name:="ExternalAccountType", EmitDefaultValue:=False)>
    Protected m_ExternalAccountType As String

    <DataField("suppress_invoices")>
    <DataMember(Name:="SuppressInvoices", EmitDefaultValue:=False)>
    Protected m_SuppressInvoices As Boolean

    ''' <summary>
    ''' The True initializer runs only for objects created with New. The data contract serializer
    ''' does not run field initializers when it deserializes. Here that is harmless, because False
    ''' is the value omitted on output and False is also what an uninitialized field holds.
    ''' </summary>
    <DataField("allow_electronic_payments")>
    <DataMember(Name:="AllowElectronicPayments", EmitDefaultValue:=False)>
    Protected m_AllowElectronicPayments As Boolean = True
#End Region

#Region " Public Properties "
    Public Property AccountNum() As Int32
        Get
            Return m_AccountNum
        End Get
        Set(ByVal value As Int32)
            ' Each setter passes the field, the new value, the property name as a string and True
            ' to SetFieldValue. If a property is renamed, its name literal must be renamed too so
            ' the two stay in step.
            SetFieldValue(m_AccountNum, value, "AccountNum", True)
        End Set
    End Property

    Public Property BillingPayPlanId() As Int32
        Get
            Return m_BillingPayPlanId
        End Get
        Set(ByVal value As Int32)
            SetFieldValue(m_BillingPayPlanId, value, "BillingPayPlanId", True)
        End Set
    End Property

    Public Property BillMethodId() As Int32
        Get
            Return m_BillMethodId
        End Get
        Set(ByVal value As Int32)
            SetFieldValue(m_BillMethodId, value, "BillMethodId", True)
        End Set
    End Property

    Public Property BillingRefundOptionId() As Int32
        Get
            Return m_BillingRefundOptionId
        End Get
        Set(ByVal value As Int32)
            SetFieldValue(m_BillingRefundOptionId, value, "BillingRefundOptionId", True)
        End Set
    End Property

    Public Property ClientId() As Int32
        Get
            Return m_ClientId
        End Get
        Set(ByVal value As Int32)
            SetFieldValue(m_ClientId, value, "ClientId", True)
        End Set
    End Property

    Public Property CurrentBilltoId() As Int32
        Get
            Return m_CurrentBilltoId
        End Get
        Set(ByVal value As Int32)
            SetFieldValue(m_CurrentBilltoId, value, "CurrentBilltoId", True)
        End Set
    End Property

    Public Property DeductionDay() As Int32
        Get
            Return m_DeductionDay
        End Get
        Set(ByVal value As Int32)
            SetFieldValue(m_DeductionDay, value, "DeductionDay", True)
        End Set
    End Property

    Public Property CurrentCheckAutoRefundPayeeId() As Integer
        Get
            Return m_CurrentCheckAutoRefundPayeeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_CurrentCheckAutoRefundPayeeId, value, "CurrentCheckAutoRefundPayeeId", True)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the ExternalCustomerAccountNumber.
    ''' </summary>
    Public Property ExternalCustomerAccountNumber() As String
        Get
            Return m_ExternalCustomerAccountNumber
        End Get
        Set(ByVal value As String)
            ' Whitespace-only text is accepted here. It is cleared only when the object is
            ' serialized.
            SetFieldValue(m_ExternalCustomerAccountNumber, value, "ExternalCustomerAccountNumber", True)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the ExternalAccountType.
    ''' </summary>
    Public Property ExternalAccountType() As String
        Get
            Return m_ExternalAccountType
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ExternalAccountType, value, "ExternalAccountType", True)
        End Set
    End Property

    Public Property SuppressInvoices() As Boolean
        Get
            Return m_SuppressInvoices
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_SuppressInvoices, value, "SuppressInvoices", True)
        End Set
    End Property

    Public Property AllowElectronicPayments() As Boolean
        Get
            Return m_AllowElectronicPayments
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_AllowElectronicPayments, value, "AllowElectronicPayments", True)
        End Set
    End Property


#End Region

#Region " Serialization "

    ''' <summary>
    ''' This runs before the serializer reads the fields. Turning blank strings into Nothing lets
    ''' EmitDefaultValue:=False drop them, so "   " is sent as a missing member rather than as
    ''' spaces. This changes the live object, not a copy of it.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        If String.IsNullOrWhiteSpace(m_ExternalCustomerAccountNumber) Then
            m_ExternalCustomerAccountNumber = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_ExternalAccountType) Then
            m_ExternalAccountType = Nothing
        End If
    End Sub

    ''' <summary>
    ''' This puts String.Empty back after writing. A value that was "   " before serialization is
    ''' therefore left as "" afterwards, and its original whitespace is gone.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        If m_ExternalCustomerAccountNumber Is Nothing Then
            m_ExternalCustomerAccountNumber = String.Empty
        End If

        If m_ExternalAccountType Is Nothing Then
            m_ExternalAccountType = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Members that were omitted from the input, or that arrived as null, come back as Nothing.
    ''' They are normalized to String.Empty so callers never see null for either external string
    ''' after a round trip.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        If m_ExternalCustomerAccountNumber Is Nothing Then
            m_ExternalCustomerAccountNumber = String.Empty
        End If

        If m_ExternalAccountType Is Nothing Then
            m_ExternalAccountType = String.Empty
        End If
    End Sub

#End Region
End Class
End Namespace
