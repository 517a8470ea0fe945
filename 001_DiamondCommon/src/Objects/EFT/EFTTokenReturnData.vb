' Carries the result of a payment processor token call: a sequence number, an authorization
' message and code, and a status from the TransactionStatusType enum. It derives from InsObject
' and has no DataTable attribute. Only the status field carries a DataField mapping; the three
' strings are contract members only. The callbacks normalize the three strings around
' serialization: blanks become Nothing before writing, and String.Empty is restored afterwards and
' after reading.
Imports Diamond.Common.Enums.PaymentProcessor
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.EFT
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class EFTTokenReturnData
        Inherits InsObject

#Region "Private Methods"

        ''' <summary>
        ''' Whitespace-only or empty strings become Nothing, so EmitDefaultValue:=False drops them
        ''' from the output. The enum status field is not involved here.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_SequenceNumber) Then m_SequenceNumber = Nothing
            If String.IsNullOrWhiteSpace(m_AuthorizationMessage) Then m_AuthorizationMessage = Nothing
            If String.IsNullOrWhiteSpace(m_AuthorizationCode) Then m_AuthorizationCode = Nothing
        End Sub

        ''' <summary>
        ''' After writing, each string that was set to Nothing, or was already Nothing, becomes
        ''' String.Empty. A blank AuthorizationCode therefore reads back as String.Empty, not as its
        ''' original whitespace.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_SequenceNumber Is Nothing Then m_SequenceNumber = String.Empty
            If m_AuthorizationMessage Is Nothing Then m_AuthorizationMessage = String.Empty
            If m_AuthorizationCode Is Nothing Then m_AuthorizationCode = String.Empty
        End Sub

        ''' <summary>
        ''' Strings missing from the input are Nothing after deserialization and are replaced with
        ''' String.Empty.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_SequenceNumber Is Nothing Then m_SequenceNumber = String.Empty
            If m_AuthorizationMessage Is Nothing Then m_AuthorizationMessage = String.Empty
            If m_AuthorizationCode Is Nothing Then m_AuthorizationCode = String.Empty
        End Sub

#End Region

#Region "Protected Members"

        <DataMember(Name:="SequenceNumber", EmitDefaultValue:=False)>
        Protected m_SequenceNumber As String
        <DataMember(Name:="AuthorizationMessage", EmitDefaultValue:=False)>
        Protected m_AuthorizationMessage As String
        <DataMember(Name:="AuthorizationCode", EmitDefaultValue:=False)>
        Protected m_AuthorizationCode As String
        ''' <summary>
        ''' With EmitDefaultValue:=False, a status whose underlying value is zero is not written,
        ''' and on reading it stays at that zero value.
        ''' </summary>
        <DataMember(Name:="PaymentProcessorTransactionStatusTypeId", EmitDefaultValue:=False)>
        <DataField("paymentprocessortransactionstatustype_id")>
        Protected m_PaymentProcessorTransactionStatusTypeId As TransactionStatusType

#End Region

#Region "Properties"

        Public Property SequenceNumber As String
            Get
                Return m_SequenceNumber
            End Get
            Set(value As String)
                SetFieldValue(m_SequenceNumber, value, NameOf(SequenceNumber), True)
            End Set
        End Property

        Public Property AuthorizationMessage As String
            Get
                Return m_AuthorizationMessage
            End Get
            Set(value As String)
                SetFieldValue(m_AuthorizationMessage, value, NameOf(AuthorizationMessage), True)
            End Set
        End Property

        Public Property AuthorizationCode As String
            Get
                Return m_AuthorizationCode
            End Get
            Set(value As String)
                SetFieldValue(m_AuthorizationCode, value, NameOf(AuthorizationCode), True)
            End Set
        End Property

        Public Property PaymentProcessorTransactionStatusTypeId As TransactionStatusType
            Get
                Return m_PaymentProcessorTransactionStatusTypeId
            End Get
            Set(value As TransactionStatusType)
                SetFieldValue(m_PaymentProcessorTransactionStatusTypeId, value, NameOf(PaymentProcessorTransactionStatusTypeId), True)
            End Set
        End Property

#End Region

    End Class
End Namespace
