' Holds one card payment record (account number, expiration date, processor and card type ids,
' approval and authorization response text, deduction day) as a serializable data object. Each
' field is paired with a column string and a DataMember wire name, and every property reads its
' field directly but writes through the inherited SetFieldValue. Three serialization callbacks
' share the seven String fields: before serialization, blank values become Nothing so they are
' left out of the output, and after serialization or deserialization, Nothing becomes String.Empty
' again. As a result, code holding a live instance sees non-null strings for those fields.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Newtonsoft.Json

Namespace Objects.Billing

    ''' <summary>
    ''' Class to represent a paylinx billing transaction
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable("connection_company", "BillingCashCreditCard", "", "policy_id", "billingcash_num", "paylinxtype_id")>
    <DataFieldMissing("pcadded_date", "added_date", "security_code")>
    Public Class BillingCashCreditCard
        Inherits InsObject

#Region " Constructors "

        ''' <summary>
        ''' Only defers to the base constructor. DataContract deserialization runs neither this
        ''' constructor nor the field initializers, which is why OnDeserializedMethod has to refill
        ''' the string fields.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region ' Constructors

#Region "Local Variables"

        ''' <summary>
        ''' The first three fields carry the same column strings that close the DataTable attribute
        ''' (policy_id, billingcash_num, paylinxtype_id). With EmitDefaultValue False, an Integer of
        ''' 0 is left out of serialized output and reads back as 0.
        ''' </summary>
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        <DataField("billingcash_num"), DataMember(Name:="BillingCashNumber", EmitDefaultValue:=False)> Protected m_BillingCashNumber As Integer
        'this should be stringenum but I could not get enums to serialize correctly for web
        <DataField("paylinxtype_id"), DataMember(Name:="PaylinxId", EmitDefaultValue:=False)> Protected m_PaylinxId As IdValue
        ''' <summary>
        ''' The String fields start as String.Empty, so a new object never returns Nothing.
        ''' String.Empty is not the default for String, so without OnSerializingMethod these empty
        ''' values would still be written out.
        ''' </summary>
        <DataField("account_num"), DataMember(Name:="AccountNumber", EmitDefaultValue:=False)> Protected m_AccountNumber As String = String.Empty
        ''' <summary>
        ''' The expiration date is kept as free text, and no format or range check is done anywhere
        ''' in this class.
        ''' </summary>
        <DataField("expiration_date"), DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> Protected m_ExpirationDate As String = String.Empty
        <DataField("creditcardtype_id"), DataMember(Name:="CreditCardTypeId", EmitDefaultValue:=False)> Protected m_CreditCardTypeId As Integer
        <DataField("paymentprocessor_id"), DataMember(Name:="PaymentProcessorId", EmitDefaultValue:=False)> Protected m_PaymentProcessorId As Integer

        'this should be stringenum but I could not get enums to serialize correctly for web
        <DataField("name_id"), DataMember(Name:="NameId", EmitDefaultValue:=False)> Protected m_NameId As IdValue
        <DataField("address_id"), DataMember(Name:="AddressId", EmitDefaultValue:=False)> Protected m_AddressId As IdValue
        <DataField("sequence_number"), DataMember(Name:="SequenceNumber", EmitDefaultValue:=False)> Protected m_SequenceNumber As String = String.Empty
        <DataField("approval_code"), DataMember(Name:="ApprovalCode", EmitDefaultValue:=False)> Protected m_ApprovalCode As String = String.Empty
        <DataField("authresponse_code"), DataMember(Name:="AuthResponseCode", EmitDefaultValue:=False)> Protected m_AuthResponseCode As String = String.Empty
        <DataField("authresponse_msg"), DataMember(Name:="AuthResponseMessage", EmitDefaultValue:=False)> Protected m_AuthResponseMessage As String = String.Empty
        ''' <summary>
        ''' This is the only member here with a DataMember but no DataField, so it has no column
        ''' string. It is serialized like the other strings, and "security_code" appears in the
        ''' class-level DataFieldMissing list.
        ''' </summary>
        <DataMember(Name:="SecurityCode", EmitDefaultValue:=False)> Protected m_SecurityCode As String = String.Empty
        ''' <summary>
        ''' There is no range check on the deduction day here. A value of 0 is dropped on the wire,
        ''' like the other Integer fields.
        ''' </summary>
        <DataField("deduction_day"), DataMember(Name:="DeductionDay", EmitDefaultValue:=False)> Protected m_DeductionDay As Integer


#End Region ' Local Variables

#Region " Properties "

        ''' <summary>
        ''' Every setter in this class passes its backing field ByRef to the inherited
        ''' SetFieldValue, together with the property name and True, instead of assigning it. New
        ''' properties should follow the same pattern so they are handled the same way.
        ''' </summary>
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property BillingCashNumber As Integer
            Get
                Return m_BillingCashNumber
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BillingCashNumber, value, "BillingCashNumber", True)
            End Set
        End Property

        'this should be stringenum but I could not get enums to serialize correctly for web
        Public Property PaylinxId As IdValue
            Get
                Return m_PaylinxId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_PaylinxId, value, "PaylinxId", True)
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


        Public Property ExpirationDate As String
            Get
                Return m_ExpirationDate
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property


        Public Property CreditCardTypeId As Integer
            Get
                Return m_CreditCardTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_CreditCardTypeId, value, "CreditCardTypeId", True)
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

        'this should be stringenum but I could not get enums to serialize correctly for web
        Public Property NameId As IdValue
            Get
                Return m_NameId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_NameId, value, "NameId", True)
            End Set
        End Property

        Public Property AddressId As IdValue
            Get
                Return m_AddressId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_AddressId, value, "AddressId", True)
            End Set
        End Property


        Public Property SequenceNumber As String
            Get
                Return m_SequenceNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_SequenceNumber, value, "SequenceNumber", True)
            End Set
        End Property

        Public Property ApprovalCode As String
            Get
                Return m_ApprovalCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ApprovalCode, value, "ApprovalCode", True)
            End Set
        End Property

        Public Property AuthResponseCode As String
            Get
                Return m_AuthResponseCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AuthResponseCode, value, "AuthResponseCode", True)
            End Set
        End Property

        Public Property AuthResponseMessage As String
            Get
                Return m_AuthResponseMessage
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AuthResponseMessage, value, "AuthResponseMessage", True)
            End Set
        End Property


        Public Property SecurityCode As String
            Get
                Return m_SecurityCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_SecurityCode, value, "SecurityCode", True)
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

#End Region ' Properties

#Region " Serialization "

        ''' <summary>
        ''' Runs just before DataContract serialization. Each blank string field (null, empty or
        ''' whitespace only) is set to Nothing so EmitDefaultValue False drops it, and for example
        ''' an AccountNumber of "" or "  " is not written at all. The Integer and IdValue fields are
        ''' left alone.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_AccountNumber) Then
                m_AccountNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ExpirationDate) Then
                m_ExpirationDate = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_SequenceNumber) Then
                m_SequenceNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ApprovalCode) Then
                m_ApprovalCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AuthResponseCode) Then
                m_AuthResponseCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AuthResponseMessage) Then
                m_AuthResponseMessage = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_SecurityCode) Then
                m_SecurityCode = Nothing
            End If
        End Sub
        ''' <summary>
        ''' Runs right after serialization and turns every Nothing back into String.Empty, so the
        ''' live object keeps its non-null strings. A whitespace-only value is not restored: "  "
        ''' became Nothing above and comes back as "", so serializing an object changes it.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_AccountNumber Is Nothing Then
                m_AccountNumber = String.Empty
            End If
            If m_ExpirationDate Is Nothing Then
                m_ExpirationDate = String.Empty
            End If
            If m_SequenceNumber Is Nothing Then
                m_SequenceNumber = String.Empty
            End If
            If m_ApprovalCode Is Nothing Then
                m_ApprovalCode = String.Empty
            End If
            If m_AuthResponseCode Is Nothing Then
                m_AuthResponseCode = String.Empty
            End If
            If m_AuthResponseMessage Is Nothing Then
                m_AuthResponseMessage = String.Empty
            End If
            If m_SecurityCode Is Nothing Then
                m_SecurityCode = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' Runs after deserialization. Members missing from the input stay Nothing because field
        ''' initializers are skipped, and this sets them to String.Empty to match a newly
        ''' constructed object. Values that were present, including whitespace-only ones, are kept
        ''' as read.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_AccountNumber Is Nothing Then
                m_AccountNumber = String.Empty
            End If
            If m_ExpirationDate Is Nothing Then
                m_ExpirationDate = String.Empty
            End If
            If m_SequenceNumber Is Nothing Then
                m_SequenceNumber = String.Empty
            End If
            If m_ApprovalCode Is Nothing Then
                m_ApprovalCode = String.Empty
            End If
            If m_AuthResponseCode Is Nothing Then
                m_AuthResponseCode = String.Empty
            End If
            If m_AuthResponseMessage Is Nothing Then
                m_AuthResponseMessage = String.Empty
            End If
            If m_SecurityCode Is Nothing Then
                m_SecurityCode = String.Empty
            End If
        End Sub

#End Region ' Serialization

    End Class

End Namespace
