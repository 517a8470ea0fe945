' Carries payment receipt details for a print process, such as amounts, check, bank account, card
' and EFT fields, keyed by printprocess_id and mapped to the PrintProcessBillingInformation table.
' Each field pairs a DataField column with a DataMember entry. Properties read fields directly and
' write through the inherited SetFieldValue. Only CheckNum, AccountNumber and ConfirmationNumber
' are normalized by the callbacks: blank to Nothing before writing, and Nothing to empty after
' writing and after reading. The other strings keep whatever they hold. There is no constructor,
' so every string starts as Nothing on a new instance.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Printing
    ''' <summary>
    ''' The table name here differs from the class name. The DataFieldMissing entry names a column
    ''' that has no field declared in this class.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable>
    <DataTable("Connection_Company", "PrintProcessBillingInformation", "", "printprocess_id")>
    <DataFieldMissing("detailstatuscode_id")>
    Public Class PrintProcessReceiptInformation
        Inherits InsPolicyObject

#Region " Property Declarations "

        ''' <summary>
        ''' Amount
        ''' </summary>
        <DataField("amount")>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Private m_Amount As Decimal

        ''' <summary>
        ''' CheckNum
        ''' </summary>
        <DataField("check_num")>
        <DataMember(Name:="CheckNum", EmitDefaultValue:=False)>
        Private m_CheckNum As String

        ''' <summary>
        ''' AccountPayment
        ''' </summary>
        <DataField("account_payment")>
        <DataMember(Name:="AccountPayment", EmitDefaultValue:=False)>
        Private m_AccountPayment As Boolean

        ''' <summary>
        ''' Print Process ID
        ''' </summary>
        <DataField("printprocess_id")>
        <DataMember(Name:="PrintProcessId", EmitDefaultValue:=False)>
        Private m_PrintProcessId As Integer

        ''' <summary>
        ''' Account Number
        ''' </summary>
        <DataField("account_number")>
        <DataMember(Name:="AccountNumber", EmitDefaultValue:=False)>
        Private m_AccountNumber As String

        ''' <summary>
        ''' Routing Number
        ''' </summary>
        <DataField("routing_number")>
        <DataMember(Name:="RoutingNumber", EmitDefaultValue:=False)>
        Private m_RoutingNumber As String

        ''' <summary>
        ''' Bank Account Type
        ''' </summary>
        <DataField("bankaccounttype_id")>
        <DataMember(Name:="BankAccountType", EmitDefaultValue:=False)>
        Private m_BankAccountType As Integer

        ''' <summary>
        ''' Is EFT?
        ''' </summary>
        <DataField("is_echeck")>
        <DataMember(Name:="IsECheck", EmitDefaultValue:=False)>
        Protected m_IsECheck As Boolean

        ''' <summary>
        ''' Confirmation Number
        ''' </summary>
        <DataField("credit_card_confirmation_number")>
        <DataMember(Name:="ConfirmationNumber", EmitDefaultValue:=False)>
        Private m_ConfirmationNumber As String

        ''' <summary>
        ''' Amount Due
        ''' </summary>
        <DataField("amount_due")>
        <DataMember(Name:="AmountDue", EmitDefaultValue:=False)>
        Private m_AmountDue As Decimal

        ''' <summary>
        ''' BillingCash Num
        ''' </summary>
        <DataField("billingcash_num")>
        <DataMember(Name:="BillingCashNum", EmitDefaultValue:=False)>
        Private m_BillingCashNum As Integer

        ''' <summary>
        ''' Expiration Month
        ''' </summary>
        <DataField("expiration_month")>
        <DataMember(Name:="ExpirationMonth", EmitDefaultValue:=False)>
        Protected m_ExpirationMonth As Integer

        ''' <summary>
        ''' Expiration Year
        ''' </summary>
        <DataField("expiration_year")>
        <DataMember(Name:="ExpirationYear", EmitDefaultValue:=False)>
        Protected m_ExpirationYear As Integer

        ''' <summary>
        ''' Cardholder Name
        ''' </summary>
        <DataField("cardholder_name")>
        <DataMember(Name:="CardholderName", EmitDefaultValue:=False)>
        Protected m_CardholderName As String

        ''' <summary>
        ''' Last Four Digits
        ''' </summary>
        <DataField("last_four_digits")>
        <DataMember(Name:="LastFourDigits", EmitDefaultValue:=False)>
        Protected m_LastFourDigits As String

        ''' <summary>
        ''' Private like most fields here, so a subclass reaches it only through CreditCardTypeDscr.
        ''' The IsECheck, expiry, cardholder and last-four fields are Protected instead and can be
        ''' set directly, bypassing SetFieldValue.
        ''' </summary>
        <DataField("credit_card_type_dscr")>
        <DataMember(Name:="CreditCardTypeDscr", EmitDefaultValue:=False)>
        Private m_CreditCardTypeDscr As String

        ''' <summary>
        ''' Has a second DataField argument of True, as form_number does in the other printing
        ''' objects. It has no callback handling, so it can be Nothing or whitespace after any pass.
        ''' </summary>
        <DataField("eft_bank_name", True)>
        <DataMember(Name:="EFTBankName", EmitDefaultValue:=False)>
        Private m_EFTBankName As String

#End Region

#Region " Property Accessors "

        ''' <summary>
        ''' Amount
        ''' </summary>
        Public Property Amount() As Decimal
            Get
                ' Amount and AmountDue are Decimal. A value of 0 is left out of the output under
                ' EmitDefaultValue:=False and reads back as 0, so zero and absent look the same to
                ' a receiver.
                Return m_Amount
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(m_Amount, Value, "Amount", True)
            End Set
        End Property

        ''' <summary>
        ''' CheckNum
        ''' </summary>
        Public Property CheckNum() As String
            Get
                Return m_CheckNum
            End Get
            Set(ByVal Value As String)
                ' CheckNum, unlike most strings here, is normalized by the callbacks. A value set
                ' to " " here reads back as "" after the object is serialized.
                Me.SetFieldValue(m_CheckNum, Value, "CheckNum", True)
            End Set
        End Property

        ''' <summary>
        ''' AccountPayment
        ''' </summary>
        Public Property AccountPayment() As Boolean
            Get
                Return m_AccountPayment
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(m_AccountPayment, Value, "AccountPayment", True)
            End Set
        End Property

        ''' <summary>
        ''' Print Process ID
        ''' </summary>
        Public Property PrintProcessId() As Integer
            Get
                Return m_PrintProcessId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_PrintProcessId, value, "PrintProcessId", True)
            End Set
        End Property

        ''' <summary>
        ''' Account Number
        ''' </summary>
        Public Property AccountNumber() As String
            Get
                Return m_AccountNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_AccountNumber, value, "AccountNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Routing Number
        ''' </summary>
        Public Property RoutingNumber() As String
            Get
                ' RoutingNumber is not normalized, even though AccountNumber is. It stays Nothing
                ' on a new instance and after any pass where it was never set.
                Return m_RoutingNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_RoutingNumber, value, "RoutingNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Bank Account Type
        ''' </summary>
        Public Property BankAccountType() As Integer
            Get
                Return m_BankAccountType
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_BankAccountType, value, "BankAccountType", True)
            End Set
        End Property

        ''' <summary>
        ''' Whether or not EFT is selected
        ''' </summary>
        Public Property IsECheck() As Boolean
            Get
                Return m_IsECheck
            End Get
            Set
                ' The Set block has no parameter list, so it uses VB's implicit Value parameter,
                ' which has the property's Boolean type.
                Me.SetFieldValue(m_IsECheck, Value, "IsECheck", True)
            End Set
        End Property

        ''' <summary>
        ''' ConfirmationNumber
        ''' </summary>
        Public Property ConfirmationNumber() As String
            Get
                Return m_ConfirmationNumber
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_ConfirmationNumber, Value, "ConfirmationNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' AmountDue
        ''' </summary>
        Public Property AmountDue() As Decimal
            Get
                Return m_AmountDue
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(m_AmountDue, Value, "AmountDue", True)
            End Set
        End Property

        ''' <summary>
        ''' BillingCashNum
        ''' </summary>
        Public Property BillingCashNum() As Integer
            Get
                Return m_BillingCashNum
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_BillingCashNum, Value, "BillingCashNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Expiration Month
        ''' </summary>
        Public Property ExpirationMonth() As Integer
            Get
                Return m_ExpirationMonth
            End Get
            Set
                ' Uses the implicit Value parameter like IsECheck. A month of 0 is left out of the
                ' output and reads back as 0.
                Me.SetFieldValue(m_ExpirationMonth, Value, "ExpirationMonth", True)
            End Set
        End Property

        ''' <summary>
        ''' Expiration Year
        ''' </summary>
        Public Property ExpirationYear() As Integer
            Get
                Return m_ExpirationYear
            End Get
            Set
                ' Same implicit Value form as ExpirationMonth. The year is stored as given, with
                ' no range check in this setter.
                Me.SetFieldValue(m_ExpirationYear, Value, "ExpirationYear", True)
            End Set
        End Property

        ''' <summary>
        ''' Cardholder Name
        ''' </summary>
        Public Property CardholderName() As String
            Get
                Return m_CardholderName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_CardholderName, value, "CardholderName", True)
            End Set
        End Property

        ''' <summary>
        ''' Last Four Digits
        ''' </summary>
        Public Property LastFourDigits() As String
            Get
                Return m_LastFourDigits
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_LastFourDigits, value, "LastFourDigits", True)
            End Set
        End Property

        ''' <summary>
        ''' Credit Card Type
        ''' </summary>
        Public Property CreditCardTypeDscr() As String
            Get
                Return m_CreditCardTypeDscr
            End Get
            Set(value As String)
                Me.SetFieldValue(m_CreditCardTypeDscr, value, "CreditCardTypeDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' Has no doc comment and no parentheses, unlike the other properties, but it behaves the
        ''' same: a direct read and a write through SetFieldValue.
        ''' </summary>
        Public Property EFTBankName As String
            Get
                Return m_EFTBankName
            End Get
            Set(value As String)
                Me.SetFieldValue(m_EFTBankName, value, "EFTBankName", True)
            End Set
        End Property

#End Region

#Region " Serialization "

        ' Serialization Handlers

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' set "empty string" to hard null when serializing
            If String.IsNullOrWhiteSpace(m_CheckNum) Then m_CheckNum = Nothing
            ' AccountNumber and ConfirmationNumber get the same blank-to-Nothing step as CheckNum,
            ' so whitespace-only values are left out of the output.
            If String.IsNullOrWhiteSpace(m_AccountNumber) Then m_AccountNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ConfirmationNumber) Then m_ConfirmationNumber = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and restores the three fields changed by OnSerializingMethod.
        ''' Example: CheckNum "  " becomes Nothing, then "". A new instance whose CheckNum was
        ''' Nothing also ends with "" after one pass.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' set "hard null" back to "empty string" after serializing
            If m_CheckNum Is Nothing Then m_CheckNum = String.Empty
            If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
            If m_ConfirmationNumber Is Nothing Then m_ConfirmationNumber = String.Empty
        End Sub

        ''' <summary>
        ''' Data-contract reading runs no constructor, and this class has none anyway. Missing
        ''' members arrive as Nothing, and only these three fields are turned into "".
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_CheckNum Is Nothing Then m_CheckNum = String.Empty
            If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
            ' ConfirmationNumber is the last normalized field. CardholderName, LastFourDigits,
            ' CreditCardTypeDscr, EFTBankName and RoutingNumber can still be Nothing after
            ' reading.
            If m_ConfirmationNumber Is Nothing Then m_ConfirmationNumber = String.Empty
        End Sub

#End Region

#Region " Constructor(s) "

#End Region

    End Class
End Namespace
