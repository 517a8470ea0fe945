' Carries one tokenized payment: customer and payment profile ids, the policy and billing cash
' number it applies to, the transaction id, authorization and approval results, a transaction
' status, and flags for one-time payments, ignored fees and held payments. Only the transaction
' id, authorization code and status field carry data-field names; the others are serialization
' members only. The callbacks normalize five string fields: blank values become Nothing while
' writing, and Nothing becomes String.Empty after writing and after reading. CustomerProfileId is
' not handled by the callbacks. Children is built lazily and kept out of serialization.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.PaymentProcessor

Namespace Objects.Billing

    <Serializable()>
    Public Class TokenPayment
        Inherits InsObject

#Region "Fields"

        ''' <summary>
        ''' CustomerProfileId gets no callback handling. A whitespace value is written as is, and an
        ''' omitted one stays Nothing after reading, unlike the five strings handled below.
        ''' </summary>
        <DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)>
        Protected m_CustomerProfileId As String

        <DataMember(Name:="PaymentProfileId", EmitDefaultValue:=False)>
        Protected m_PaymentProfileId As String

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' This field is Private rather than Protected, so subclasses can reach it only through
        ''' BillingCashNumber and its SetFieldValue call.
        ''' </summary>
        <DataMember(Name:="BillingCashNumber", EmitDefaultValue:=False)>
        Private m_BillingCashNumber As Integer

        <DataMember(Name:="PaymentTypeId", EmitDefaultValue:=False)>
        Protected m_PaymentTypeId As Integer

        ''' <summary>
        ''' This field is known by two names: TransactionId in the contract and vendor_transactionid
        ''' as its data field. AuthorizationCode and the status field below use the same split.
        ''' </summary>
        <DataField("vendor_transactionid")>
        <DataMember(Name:="TransactionId", EmitDefaultValue:=False)>
        Protected m_TransactionId As String

        <DataMember(Name:="AuthorizationMessage", EmitDefaultValue:=False)>
        Protected m_AuthorizationMessage As String

        <DataMember(Name:="ApprovalCode", EmitDefaultValue:=False)>
        Protected m_ApprovalCode As String

        <DataField("vendor_authorization_code")>
        <DataMember(Name:="AuthorizationCode", EmitDefaultValue:=False)>
        Protected m_AuthorizationCode As String

        ''' <summary>
        ''' IsOneTimePayment, IgnoreFee and PaymentHeldForAtLeast24Hours are written only when True;
        ''' an absent flag reads back as False.
        ''' </summary>
        <DataMember(Name:="IsOneTimePayment", EmitDefaultValue:=False)>
        Protected m_IsOneTimePayment As Boolean

        ''' <summary>
        ''' The field is typed as the TransactionStatusType enum. EmitDefaultValue:=False omits the
        ''' value whose underlying number is zero, and a missing member reads back as that zero
        ''' value.
        ''' </summary>
        <DataField("paymentprocessortransactionstatustype_id")>
        <DataMember(Name:="PaymentProcessorTransactionStatusTypeId", EmitDefaultValue:=False)>
        Protected m_PaymentProcessorTransactionStatusTypeId As TransactionStatusType

        <DataMember(Name:="IgnoreFee", EmitDefaultValue:=False)>
        Protected m_IgnoreFee As Boolean

        <DataMember(Name:="PaymentHeldForAtLeast24Hours", EmitDefaultValue:=False)>
        Protected m_PaymentHeldForAtLeast24Hours As Boolean

        ''' <summary>
        ''' The default Date value is not written, and an absent ResponseDate reads back as that
        ''' default.
        ''' </summary>
        <DataMember(Name:="ResponseDate", EmitDefaultValue:=False)>
        Protected m_ResponseDate As Date

        ''' <summary>
        ''' NonSerialized keeps the collection out of the serialized state. A deserialized instance
        ''' therefore starts with Nothing here, and the Children getter rebuilds it.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of TokenPayment)

#End Region

#Region "Properties"

        Public Property CustomerProfileId As String
            Get
                Return m_CustomerProfileId
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CustomerProfileId, value, "CustomerProfileId")
            End Set
        End Property

        Public Property PaymentProfileId As String
            Get
                Return m_PaymentProfileId
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PaymentProfileId, value, "PaymentProfileId")
            End Set
        End Property

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId")
            End Set
        End Property

        Public Property BillingCashNumber As Integer
            Get
                Return m_BillingCashNumber
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BillingCashNumber, value, "BillingCashNumber")
            End Set
        End Property

        Public Property PaymentTypeId As Integer
            Get
                Return m_PaymentTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PaymentTypeId, value, "PaymentTypeId")
            End Set
        End Property

        Public Property TransactionId As String
            Get
                Return m_TransactionId
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_TransactionId, value, "TransactionId")
            End Set
        End Property

        Public Property AuthorizationMessage As String
            Get
                Return m_AuthorizationMessage
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AuthorizationMessage, value, "AuthorizationMessage")
            End Set
        End Property

        Public Property ApprovalCode As String
            Get
                Return m_ApprovalCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ApprovalCode, value, "ApprovalCode")
            End Set
        End Property

        Public Property AuthorizationCode As String
            Get
                Return m_AuthorizationCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AuthorizationCode, value, "AuthorizationCode")
            End Set
        End Property

        Public Property IsOneTimePayment As Boolean
            Get
                Return m_IsOneTimePayment
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_IsOneTimePayment, value, "IsOneTimePayment")
            End Set
        End Property

        Public Property PaymentProcessorTransactionStatusTypeId As TransactionStatusType
            Get
                Return m_PaymentProcessorTransactionStatusTypeId
            End Get
            Set(value As TransactionStatusType)
                SetFieldValue(Of TransactionStatusType)(m_PaymentProcessorTransactionStatusTypeId, value, "PaymentProcessorTransactionStatusTypeId")
            End Set
        End Property

        Public Property IgnoreFee As Boolean
            Get
                Return m_IgnoreFee
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_IgnoreFee, value, "IgnoreFee")
            End Set
        End Property

        Public Property PaymentHeldForAtLeast24Hours As Boolean
            Get
                Return m_PaymentHeldForAtLeast24Hours
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_PaymentHeldForAtLeast24Hours, value, "PaymentHeldForAtLeast24Hours")
            End Set
        End Property

        Public Property ResponseDate As Date
            Get
                Return m_ResponseDate
            End Get
            Set(value As Date)
                ' This is the only setter that uses SetFieldValue2, and it passes an extra True
                ' argument.
                SetFieldValue2(Of Date)(m_ResponseDate, value, "ResponseDate", True)
            End Set
        End Property

        Public Overrides ReadOnly Property Children() As Children
            Get
                ' The collection is built on first access from MyBase.Children and cached in
                ' m_Children, so later calls return the same object.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of TokenPayment)(MyBase.Children)
                End If
                Return m_Children
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Blank values become Nothing so that EmitDefaultValue:=False leaves them out. For
        ''' example, an ApprovalCode of " " is not written at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_PaymentProfileId) Then
                m_PaymentProfileId = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AuthorizationCode) Then
                m_AuthorizationCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ApprovalCode) Then
                m_ApprovalCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AuthorizationMessage) Then
                m_AuthorizationMessage = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_TransactionId) Then
                m_TransactionId = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Restores the same five fields to String.Empty after writing. A field that held only
        ''' whitespace before serializing now holds String.Empty, not its earlier text.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_PaymentProfileId Is Nothing Then
                m_PaymentProfileId = String.Empty
            End If
            If m_AuthorizationCode Is Nothing Then
                m_AuthorizationCode = String.Empty
            End If
            If m_ApprovalCode Is Nothing Then
                m_ApprovalCode = String.Empty
            End If
            If m_AuthorizationMessage Is Nothing Then
                m_AuthorizationMessage = String.Empty
            End If
            If m_TransactionId Is Nothing Then
                m_TransactionId = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Members missing from the payload leave their fields Nothing, because deserialization
        ''' runs no constructor. Each of the five becomes String.Empty so callers see non-null
        ''' strings.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_PaymentProfileId Is Nothing Then
                m_PaymentProfileId = String.Empty
            End If
            If m_AuthorizationCode Is Nothing Then
                m_AuthorizationCode = String.Empty
            End If
            If m_ApprovalCode Is Nothing Then
                m_ApprovalCode = String.Empty
            End If
            If m_AuthorizationMessage Is Nothing Then
                m_AuthorizationMessage = String.Empty
            End If
            If m_TransactionId Is Nothing Then
                m_TransactionId = String.Empty
            End If
        End Sub
    End Class
End Namespace
