' Holds the card details attached to one billing account as eight Integer and String fields. Each
' field has a column string and a DataMember name, is read directly and is written through the
' inherited SetFieldValue. Unlike BillingCashCreditCard, this class has no serialization
' callbacks, so empty strings are written out and strings missing from input are read back as
' Nothing.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Newtonsoft.Json

Namespace Objects.Billing
    ''' <summary>
    ''' Information for a credit card attached to a billing account
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "CreditCardBillingAccount", Nothing, "billingaccount_id")>
    <DataFieldMissing("added_date")>
    Public Class CreditCardBillingAccount
        Inherits InsTableObject

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region ' Constructors

#Region "Local Variables"

        ''' <summary>
        ''' Only billingaccount_id is listed in the DataTable attribute. NameId and AddressId are
        ''' plain Integers here, whereas BillingCashCreditCard uses IdValue for them.
        ''' </summary>
        <DataField("billingaccount_id"), DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> Protected m_BillingAccountId As Integer
        <DataField("name_id"), DataMember(Name:="NameId", EmitDefaultValue:=False)> Protected m_NameId As Integer
        <DataField("deduction_day"), DataMember(Name:="DeductionDay", EmitDefaultValue:=False)> Protected m_DeductionDay As Integer
        ''' <summary>
        ''' Held as a String even though its column string says integer form. No conversion is done
        ''' anywhere in this class.
        ''' </summary>
        <DataField("expiration_date_in_integer_form"), DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> Protected m_ExpirationDate As String = String.Empty
        ''' <summary>
        ''' Because String.Empty is not the String default, EmitDefaultValue False still emits an
        ''' empty AccountNumber. A payload without this member deserializes to Nothing, since the
        ''' initializer does not run.
        ''' </summary>
        <DataField("account_number"), DataMember(Name:="AccountNumber", EmitDefaultValue:=False)> Protected m_AccountNumber As String = String.Empty
        <DataField("paymentprocessor_id"), DataMember(Name:="PaymentProcessorId", EmitDefaultValue:=False)> Protected m_PaymentProcessorId As Integer
        <DataField("address_id"), DataMember(Name:="AddressId", EmitDefaultValue:=False)> Protected m_AddressId As Integer
        ''' <summary>
        ''' The field is named m_CreditCardType, but both its DataMember and its property use
        ''' CreditCardTypeId, so search for both names when renaming.
        ''' </summary>
        <DataField("creditcardtype_id"), DataMember(Name:="CreditCardTypeId", EmitDefaultValue:=False)> Protected m_CreditCardType As Integer

#End Region ' Local Variables

#Region " Properties "

        Public Property BillingAccountId As Integer
            Get
                Return m_BillingAccountId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BillingAccountId, value, "BillingAccountId", True)
            End Set
        End Property

        Public Property NameId As Integer
            Get
                Return m_NameId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_NameId, value, "NameId", True)
            End Set
        End Property

        Public Property DeductionDay As Integer
            Get
                Return m_DeductionDay
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DeductionDay, value, "DeductionDay", True)
            End Set
        End Property

        Public Property ExpirationDate As String
            Get
                Return m_ExpirationDate
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property

        Public Property AccountNumber As String
            Get
                Return m_AccountNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AccountNumber, value, "AccountNumber", True)
            End Set
        End Property

        Public Property PaymentProcessorId As Integer
            Get
                Return m_PaymentProcessorId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PaymentProcessorId, value, "PaymentProcessorId", True)
            End Set
        End Property

        Public Property AddressId As Integer
            Get
                Return m_AddressId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AddressId, value, "AddressId", True)
            End Set
        End Property

        Public Property CreditCardTypeId As Integer
            Get
                Return m_CreditCardType
            End Get
            Set(value As Integer)
                ' The name passed to SetFieldValue is the property name "CreditCardTypeId", not
                ' the field name.
                SetFieldValue(Of Integer)(m_CreditCardType, value, "CreditCardTypeId", True)
            End Set
        End Property

#End Region ' Properties

    End Class
End Namespace
