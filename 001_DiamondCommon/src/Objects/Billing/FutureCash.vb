' Holds one row of the BillingFutureCash table as a data-contract object. Each private field is
' tied to a column through DataField and to a contract member through DataMember. Each public
' property reads its field directly but writes through the inherited SetFieldValue. The three
' serialization callbacks share the string and InsDateTime fields: OnSerializing turns blank
' strings into Nothing and calls SetToNothing on empty dates so EmitDefaultValue:=False leaves
' them out, and OnSerialized and OnDeserialized turn them back into String.Empty or empty dates.
' OnSerializing and OnSerialized run around a write, and OnDeserialized alone after a read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Billing
    ''' <summary>
    ''' Serializable and DataContract let both the classic formatter and the data-contract
    ''' serializer handle this type, and both honour the callback attributes below. The DataTable
    ''' column list names policy_id and billingfuturecash_num, the columns mapped to m_PolicyId and
    ''' m_BillingFutureCashNum.
    ''' </summary>
    <Serializable>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "BillingFutureCash", "", New String() {"policy_id", "billingfuturecash_num"})>
    Public Class FutureCash
        Inherits InsTableObject
        Implements IStatusCode

#Region " Class Level Variables "

        ''' <summary>
        ''' Protected, unlike the other mapped fields here, so a derived class can read and assign
        ''' it directly without going through SetFieldValue.
        ''' </summary>
        <DataField("policy_id")> <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        ''' <summary>
        ''' Starts as String.Empty rather than Nothing; the callbacks keep that convention on the
        ''' live object and map blank text to Nothing only while a write is in progress.
        ''' </summary>
        <DataField("check_num")> <DataMember(Name:="CheckNum", EmitDefaultValue:=False)> Private m_CheckNum As String = String.Empty
        <DataField("billingcashtype_id")> <DataMember(Name:="BillingCashTypeId", EmitDefaultValue:=False)> Private m_BillingCashTypeId As Integer
        <DataField("billingfuturecashtype_id")> <DataMember(Name:="BillingFutureCashTypeId", EmitDefaultValue:=False)> Private m_BillingFutureCashTypeId As Integer
        ''' <summary>
        ''' A zero amount is omitted from the contract by EmitDefaultValue:=False and reads back as
        ''' 0D, so a receiver cannot tell zero from absent; the same holds for m_Amount.
        ''' </summary>
        <DataField("unapplied_amount")> <DataMember(Name:="UnappliedAmount", EmitDefaultValue:=False)> Private m_UnappliedAmount As Decimal
        <DataField("transfer_from_policy")> <DataMember(Name:="TransferFromPolicy", EmitDefaultValue:=False)> Private m_TransferFromPolicy As String = String.Empty
        ''' <summary>
        ''' Has no initializer; the callbacks move this and m_DeletedDate between the empty state
        ''' (IsEmpty/SetToEmpty) and the Nothing state (IsNothing/SetToNothing).
        ''' </summary>
        <DataField("check_date")> <DataMember(Name:="CheckDate", EmitDefaultValue:=False)> Private m_CheckDate As InsDateTime
        <DataField("deleted_date")> <DataMember(Name:="DeletedDate", EmitDefaultValue:=False)> Private m_DeletedDate As InsDateTime
        <DataField("amount")> <DataMember(Name:="Amount", EmitDefaultValue:=False)> Private m_Amount As Decimal
        <DataField("billingfuturecash_num")> <DataMember(Name:="BillingFutureCashNum", EmitDefaultValue:=False)> Private m_BillingFutureCashNum As Integer
        <DataField("billingcashinsource_id")> <DataMember(Name:="BillingCashInSourceId", EmitDefaultValue:=False)> Private m_BillingCashInSourceId As Integer
        <DataField("printprocess_id")> <DataMember(Name:="PrintProcessId", EmitDefaultValue:=False)> Private m_PrintProcessId As Integer
        <DataField("accountingbatch_id")> <DataMember(Name:="AccountingBatchId", EmitDefaultValue:=False)> Private m_AccountingBatchId As Integer
        <DataField("users_id")> <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Private m_UsersId As Integer
        <DataField("statuscode_id")> <DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)> Private m_StatusCodeId As Integer


        ''' <summary>
        ''' These two profile identifiers have no initializer, unlike m_CheckNum, so a new instance
        ''' holds Nothing here until a value is set or until OnSerialized or OnDeserialized replaces
        ''' Nothing with String.Empty.
        ''' </summary>
        <DataField("customer_profile_identifier")> <DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)> Protected m_CustomerProfileId As String
        <DataField("payment_profile_identifier")> <DataMember(Name:="PaymentProfileId", EmitDefaultValue:=False)> Protected m_PaymentProfileId As String
        ''' <summary>
        ''' No serialization callback touches the card fields, so LastFourDigits keeps Nothing or
        ''' empty text exactly as assigned. A month, year or type id of zero is simply left out of
        ''' the contract.
        ''' </summary>
        <DataField("last_four_digits", True)> <DataMember(Name:="LastFourDigits", EmitDefaultValue:=False)> Protected m_LastFourDigits As String
        <DataField("expiration_month", True)> <DataMember(Name:="ExpirationMonth", EmitDefaultValue:=False)> Protected m_ExpirationMonth As Integer
        <DataField("expiration_year", True)> <DataMember(Name:="ExpirationYear", EmitDefaultValue:=False)> Protected m_ExpirationYear As Integer
        <DataField("creditcardtype_id", True)> <DataMember(Name:="CreditCardTypeId", EmitDefaultValue:=False)> Protected m_CreditCardTypeId As Integer

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Every property in this region has the same shape: the getter returns the backing field,
        ''' and the setter passes the field, the new value and a change name to the inherited
        ''' SetFieldValue instead of assigning. This keeps every change going through
        ''' InsTableObject.
        ''' </summary>
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyId, value, NameOf(PolicyId), True)
            End Set
        End Property

        Public Property CheckNum As String
            Get
                Return m_CheckNum
            End Get
            Set(value As String)
                SetFieldValue(m_CheckNum, value, NameOf(CheckNum), True)
            End Set
        End Property

        Public Property BillingCashTypeId As Integer
            Get
                Return m_BillingCashTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingCashTypeId, value, NameOf(BillingCashTypeId), True)
            End Set
        End Property

        Public Property BillingFutureCashTypeId As Integer
            Get
                Return m_BillingFutureCashTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingFutureCashTypeId, value, NameOf(BillingFutureCashTypeId), True)
            End Set
        End Property

        Public Property UnappliedAmount As Decimal
            Get
                Return m_UnappliedAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_UnappliedAmount, value, NameOf(UnappliedAmount), True)
            End Set
        End Property

        Public Property TransferFromPolicy As String
            Get
                Return m_TransferFromPolicy
            End Get
            Set(value As String)
                SetFieldValue(m_TransferFromPolicy, value, NameOf(TransferFromPolicy), True)
            End Set
        End Property

        Public Property CheckDate As InsDateTime
            Get
                Return m_CheckDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_CheckDate, value, NameOf(CheckDate), True)
            End Set
        End Property

        Public Property DeletedDate As InsDateTime
            Get
                Return m_DeletedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_DeletedDate, value, NameOf(DeletedDate), True)
            End Set
        End Property

        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Amount, value, NameOf(Amount), True)
            End Set
        End Property

        Public Property BillingFutureCashNum As Integer
            Get
                Return m_BillingFutureCashNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingFutureCashNum, value, NameOf(BillingFutureCashNum), True)
            End Set
        End Property

        Public Property BillingCashInSourceId As Integer
            Get
                Return m_BillingCashInSourceId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingCashInSourceId, value, NameOf(BillingCashInSourceId), True)
            End Set
        End Property

        Public Property PrintProcessId As Integer
            Get
                Return m_PrintProcessId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrintProcessId, value, NameOf(PrintProcessId), True)
            End Set
        End Property

        Public Property AccountingBatchId As Integer
            Get
                Return m_AccountingBatchId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AccountingBatchId, value, NameOf(AccountingBatchId), True)
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UsersId, value, NameOf(UsersId), True)
            End Set
        End Property

        ''' <summary>
        ''' Implements IStatusCode.StatusCode but stores into m_StatusCodeId. It passes the literal
        ''' "StatusCodeId" instead of NameOf(StatusCode), which matches the field's DataMember name,
        ''' so renaming either one means keeping the other in step.
        ''' </summary>
        Public Property StatusCode As Integer Implements IStatusCode.StatusCode
            Get
                Return m_StatusCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_StatusCodeId, value, "StatusCodeId", True)
            End Set
        End Property

        Public Property CustomerProfileId As String
            Get
                Return m_CustomerProfileId
            End Get
            Set(value As String)
                SetFieldValue(m_CustomerProfileId, value, NameOf(CustomerProfileId), True)
            End Set
        End Property

        Public Property PaymentProfileId As String
            Get
                Return m_PaymentProfileId
            End Get
            Set(value As String)
                SetFieldValue(m_PaymentProfileId, value, NameOf(PaymentProfileId), True)
            End Set
        End Property

        Public Property LastFourDigits As String
            Get
                Return m_LastFourDigits
            End Get
            Set(value As String)
                SetFieldValue(m_LastFourDigits, value, NameOf(LastFourDigits), True)
            End Set
        End Property

        Public Property ExpirationMonth As Integer
            Get
                Return m_ExpirationMonth
            End Get
            Set(value As Integer)
                SetFieldValue(m_ExpirationMonth, value, NameOf(ExpirationMonth), True)
            End Set
        End Property

        Public Property ExpirationYear As Integer
            Get
                Return m_ExpirationYear
            End Get
            Set(value As Integer)
                SetFieldValue(m_ExpirationYear, value, NameOf(ExpirationYear), True)
            End Set
        End Property

        Public Property CreditCardTypeId As Integer
            Get
                Return m_CreditCardTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CreditCardTypeId, value, NameOf(CreditCardTypeId), True)
            End Set
        End Property


#End Region

#Region " Serialization Event Handlers "

        ''' <summary>
        ''' Runs just before a write and changes the live object. Whitespace-only strings become
        ''' Nothing and empty dates are set to Nothing, so EmitDefaultValue:=False drops them. For
        ''' example, a CheckNum of three spaces is not written at all. OnSerializedMethod has to run
        ''' afterwards to undo these changes.
        ''' </summary>
        <OnSerializing> Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CheckNum) Then m_CheckNum = Nothing
            If String.IsNullOrWhiteSpace(m_TransferFromPolicy) Then m_TransferFromPolicy = Nothing
            If m_CheckDate.IsEmpty Then m_CheckDate.SetToNothing()
            If m_DeletedDate.IsEmpty Then m_DeletedDate.SetToNothing()
            If String.IsNullOrWhiteSpace(m_PaymentProfileId) Then m_PaymentProfileId = Nothing
            If String.IsNullOrWhiteSpace(m_CustomerProfileId) Then m_CustomerProfileId = Nothing
        End Sub

        ''' <summary>
        ''' Runs after the write and restores String.Empty and empty dates. Because OnSerializing
        ''' cleared whitespace-only text, a CheckNum of three spaces comes back as String.Empty, not
        ''' its original spaces. It also sets both profile ids to String.Empty even if they were
        ''' Nothing before the write.
        ''' </summary>
        <OnSerialized> Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_CheckNum Is Nothing Then m_CheckNum = String.Empty
            If m_TransferFromPolicy Is Nothing Then m_TransferFromPolicy = String.Empty
            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
            If m_DeletedDate.IsNothing Then m_DeletedDate.SetToEmpty()
            If m_PaymentProfileId Is Nothing Then m_PaymentProfileId = String.Empty
            If m_CustomerProfileId Is Nothing Then m_CustomerProfileId = String.Empty
        End Sub

        ''' <summary>
        ''' The data-contract serializer does not run field initializers, and members the sender
        ''' omitted stay Nothing, so this restores the same defaults. Without it, CheckNum would be
        ''' Nothing after a round trip, not String.Empty.
        ''' </summary>
        <OnDeserialized> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_CheckNum Is Nothing Then m_CheckNum = String.Empty
            If m_TransferFromPolicy Is Nothing Then m_TransferFromPolicy = String.Empty
            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
            If m_DeletedDate.IsNothing Then m_DeletedDate.SetToEmpty()
            If m_PaymentProfileId Is Nothing Then m_PaymentProfileId = String.Empty
            If m_CustomerProfileId Is Nothing Then m_CustomerProfileId = String.Empty
        End Sub

#End Region

    End Class
End Namespace
