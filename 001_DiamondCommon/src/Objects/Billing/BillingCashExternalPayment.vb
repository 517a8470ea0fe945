' Holds one external payment record for a policy and a billing cash number. Every property write
' goes through the inherited SetFieldValue, and the DataField attributes name the column each
' field maps to. The serialization hooks run around DataContract serialization in a fixed order.
' Before writing, blank strings are set to Nothing so that EmitDefaultValue:=False leaves them
' out. After writing, and again after reading, any Nothing string is set back to String.Empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing
    <Serializable(),
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
     DataTable("connection_company", "BillingCashExternalPayment", "billingcashexternalpayment_id", "billingcashexternalpayment_id"),
    DataFieldMissing("pcadded_date", "added_date")>
    Public Class BillingCashExternalPayment
        Inherits InsObject

#Region " Data members "
        ''' <summary>
        ''' With EmitDefaultValue:=False, an IdValue at its default value is left out of the
        ''' serialized data, and so is each Integer field below when it is 0.
        ''' </summary>
        <DataField("billingcashexternalpayment_id"),
         DataMember(Name:="BillingCashExternalPaymentId", EmitDefaultValue:=False)>
        Protected m_BillingCashExternalPaymentId As IdValue

        <DataField("policy_id"),
         DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        <DataField("billingcash_num"),
         DataMember(Name:="BillingCashNum", EmitDefaultValue:=False)>
        Protected m_BillingCashNum As Integer

        ''' <summary>
        ''' The String.Empty initializer runs only when the object is constructed; deserialization
        ''' does not run it, which is why OnDeserializedMethod resets Nothing.
        ''' </summary>
        <DataField("external_transactionid"),
         DataMember(Name:="ExternalTransactionId", EmitDefaultValue:=False)>
        Protected m_ExternalTransactionId As String = String.Empty

        <DataField("paymenttype_id"),
         DataMember(Name:="PaymentTypeId", EmitDefaultValue:=False)>
        Protected m_PaymentTypeId As Integer

        <DataField("message"),
         DataMember(Name:="Message", EmitDefaultValue:=False)>
        Protected m_Message As String = String.Empty
#End Region

#Region " Properties "
        Public Property BillingCashExternalPaymentId As IdValue
            Get
                Return m_BillingCashExternalPaymentId
            End Get
            Set(value As IdValue)
                ' Each setter here hands SetFieldValue the field, the new value, the property's
                ' own name and True, rather than assigning the field directly.
                SetFieldValue(m_BillingCashExternalPaymentId, Value, "BillingCashExternalPaymentId", True)
            End Set
        End Property
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyId, Value, "PolicyId", True)
            End Set
        End Property
        Public Property BillingCashNum As Integer
            Get
                Return m_BillingCashNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingCashNum, Value, "BillingCashNum", True)
            End Set
        End Property
        Public Property ExternalTransactionId As String
            Get
                Return m_ExternalTransactionId
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalTransactionId, Value, "ExternalTransactionId", True)
            End Set
        End Property
        Public Property PaymentTypeId As Integer
            Get
                Return m_PaymentTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PaymentTypeId, Value, "PaymentTypeId", True)
            End Set
        End Property
        Public Property Message As String
            Get
                Return m_Message
            End Get
            Set(value As String)
                SetFieldValue(m_Message, Value, "Message", True)
            End Set
        End Property

#End Region
#Region " Serialization "
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Empty or whitespace-only text, for example "   ", becomes Nothing, so it is omitted
            ' from the output rather than written as an empty element.
            If String.IsNullOrWhiteSpace(m_Message) Then
                m_Message = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ExternalTransactionId) Then
                m_ExternalTransactionId = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs once writing is finished. A whitespace-only value such as "   " therefore comes
        ''' back as "" rather than as its original text.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Message Is Nothing Then
                m_Message = String.Empty
            End If

            If m_ExternalTransactionId Is Nothing Then
                m_ExternalTransactionId = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' The serializer builds the object without running field initializers. A Message or
        ''' ExternalTransactionId that is absent from the input, as OnSerializingMethod leaves it,
        ''' arrives as Nothing and is reset here.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Message Is Nothing Then
                m_Message = String.Empty
            End If

            If m_ExternalTransactionId Is Nothing Then
                m_ExternalTransactionId = String.Empty
            End If
        End Sub

#End Region
    End Class
End Namespace
