' Holds one payment's values (client, policy, image numbers, amount, check date and number,
' billing cash identifiers, transfer policies, user) for data contract transfer.
' InvoiceView.Payments also uses it to build its payment summary text. Every backing field is
' Protected, so a derived class can assign values that callers then read through read-only
' properties. String fields start empty. The serialization callbacks leave blank strings out of
' the output and restore empty strings after writing and after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization


Namespace Objects.ClientInformation

    ''' <summary>
    ''' Represents a payment. Instances of this class are immutable.
    ''' </summary>
    ''' <remarks>This object is a simulated view for storing payment data.</remarks>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PaymentView
        Inherits InsObject

        ''' <summary>
        ''' Sets five string fields to empty so a new instance exposes no Nothing strings.
        ''' </summary>
        Public Sub New()
            m_PolicyNumber = String.Empty
            m_CheckNumber = String.Empty
            m_TransferFromPolicyNumber = String.Empty
            m_TransferToPolicyNumber = String.Empty
            m_UserLoginName = String.Empty
        End Sub

        <DataField("client_id")>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Protected m_ClientId As Integer
        Public ReadOnly Property ClientId As Integer
            Get
                Return m_ClientId
            End Get
        End Property

        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer
        Public ReadOnly Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
        End Property

        <DataField("policy")>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String
        Public ReadOnly Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
        End Property

        <DataField("activeimage_num")>
        <DataMember(Name:="ActiveImageNumber", EmitDefaultValue:=False)>
        Protected m_ActiveImageNumber As Integer
        Public ReadOnly Property ActiveImageNumber As Integer
            Get
                Return m_ActiveImageNumber
            End Get
        End Property

        <DataField("lastimage_num")>
        <DataMember(Name:="LastImageNumber", EmitDefaultValue:=False)>
        Protected m_LastImageNumber As Integer
        Public ReadOnly Property LastImageNumber As Integer
            Get
                Return m_LastImageNumber
            End Get
        End Property

        ''' <summary>
        ''' InvoiceView.MostRecentPaymentSummary formats this amount with C2; a zero amount is
        ''' omitted when serializing.
        ''' </summary>
        <DataField("amount")>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As Decimal
        Public ReadOnly Property Amount As Decimal
            Get
                Return m_Amount
            End Get
        End Property

        ''' <summary>
        ''' Supplies the date InvoiceView.MostRecentPaymentSummary prints; a default Date is left
        ''' out of the serialized data and reads back as the default.
        ''' </summary>
        <DataField("check_date")>
        <DataMember(Name:="CheckDate", EmitDefaultValue:=False)>
        Protected m_CheckDate As Date
        Public ReadOnly Property CheckDate As Date
            Get
                Return m_CheckDate
            End Get
        End Property

        <DataField("check_num")>
        <DataMember(Name:="CheckNumber", EmitDefaultValue:=False)>
        Protected m_CheckNumber As String
        Public ReadOnly Property CheckNumber As String
            Get
                Return m_CheckNumber
            End Get
        End Property

        <DataField("billingcash_num")>
        <DataMember(Name:="BillingCashNumber", EmitDefaultValue:=False)>
        Protected m_BillingCashNumber As Integer
        Public ReadOnly Property BillingCashNumber As Integer
            Get
                Return m_BillingCashNumber
            End Get
        End Property

        ''' <summary>
        ''' The DataMember name fixes the serialized element as BillingCashId, so renaming the
        ''' property alone does not change what is written or read.
        ''' </summary>
        <DataField("billingcashtype_id")>
        <DataMember(Name:="BillingCashId", EmitDefaultValue:=False)>
        Protected m_BillingCashId As Integer
        Public ReadOnly Property BillingCashId As Integer
            Get
                Return m_BillingCashId
            End Get
        End Property

        <DataField("transfer_from_policy")>
        <DataMember(Name:="TransferFromPolicyNumber", EmitDefaultValue:=False)>
        Protected m_TransferFromPolicyNumber As String
        Public ReadOnly Property TransferFromPolicyNumber As String
            Get
                Return m_TransferFromPolicyNumber
            End Get
        End Property

        <DataField("transfer_to_policy")>
        <DataMember(Name:="TransferToPolicyNumber", EmitDefaultValue:=False)>
        Protected m_TransferToPolicyNumber As String
        Public ReadOnly Property TransferToPolicyNumber As String
            Get
                Return m_TransferToPolicyNumber
            End Get
        End Property

        ''' <summary>
        ''' A zero user id is left out of serialized output and reads back as 0.
        ''' </summary>
        <DataField("users_id", True)>
        <DataMember(Name:="UserID", EmitDefaultValue:=False)>
        Protected m_UserId As Integer
        Public ReadOnly Property UserId As Integer
            Get
                Return m_UserId
            End Get
        End Property

        <DataField("user_login_name", True)>
        <DataMember(Name:="UserLoginName", EmitDefaultValue:=False)>
        Protected m_UserLoginName As String
        Public ReadOnly Property UserLoginName As String
            Get
                Return m_UserLoginName
            End Get
        End Property

        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace-only policy, check and transfer numbers become Nothing so
            ' EmitDefaultValue False leaves them out of the output.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_CheckNumber) Then m_CheckNumber = Nothing
            If String.IsNullOrWhiteSpace(m_TransferFromPolicyNumber) Then m_TransferFromPolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_TransferToPolicyNumber) Then m_TransferToPolicyNumber = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the empty-string defaults after writing; e.g. a check number of "   " is
            ' now empty, not its spaces.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
            If m_TransferFromPolicyNumber Is Nothing Then m_TransferFromPolicyNumber = String.Empty
            If m_TransferToPolicyNumber Is Nothing Then m_TransferToPolicyNumber = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The constructor is not run on deserialization, so these members are Nothing when
            ' missing from the input and are set to empty here.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
            If m_TransferFromPolicyNumber Is Nothing Then m_TransferFromPolicyNumber = String.Empty
            If m_TransferToPolicyNumber Is Nothing Then m_TransferToPolicyNumber = String.Empty
        End Sub

    End Class

End Namespace
