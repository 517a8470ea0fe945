' Groups three strings and a PaymentProcessor.TransactionStatusType value as a data-contract
' object. It derives from InsObject rather than InsTableObject and has no DataTable attribute,
' though its status field has a DataField column name. Each setter goes through the inherited
' SetFieldValue. Around each write, the three strings go from blank to Nothing and then back to
' String.Empty, and the same String.Empty step runs after each read. The enum status is not
' touched by any hook.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing

	''' <summary>
	''' Marked both Serializable and DataContract, so the OnSerializing, OnSerialized and
	''' OnDeserialized hooks below run for serializers that honor either attribute.
	''' </summary>
	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class CreditCardReturnData
		Inherits InsObject

		#Region "Protected Variables"

		''' <summary>
		''' The m_SequenceNumber.
		''' </summary>
		<DataMember(Name:="SequenceNumber", EmitDefaultValue:=False)>
		Protected m_SequenceNumber As String

		''' <summary>
		''' The m_AuthorizationMessage.
		''' </summary>
		<DataMember(Name:="AuthorizationMessage", EmitDefaultValue:=False)>
		Protected m_AuthorizationMessage As String

		''' <summary>
		''' The m_AuthorizationCode.
		''' </summary>
		<DataMember(Name:="AuthorizationCode", EmitDefaultValue:=False)>
		Protected m_AuthorizationCode As String

		''' <summary>
		''' The m_PaymentProcessorTransactionStatusTypeId.
		''' </summary>
		<DataField("paymentprocessortransactionstatustype_id")>
		<DataMember(Name:="PaymentProcessorTransactionStatusTypeId", EmitDefaultValue:=False)>
		Protected m_PaymentProcessorTransactionStatusTypeId As Diamond.Common.Enums.PaymentProcessor.TransactionStatusType

		#End Region

		#Region "Constructors"

		''' <summary>
		''' Default constructor.
		''' </summary>
		Public Sub New()
			' No field has an initializer, so the three strings start as Nothing and the status
			' starts at the enum member with underlying value 0.
			MyBase.New()
		End Sub

		#End Region

		#Region "Public Properties"

		''' <summary>
		''' Gets or sets the SequenceNumber.
		''' </summary>
		Public Property SequenceNumber As String
			Get
				Return m_SequenceNumber
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_SequenceNumber, value, "SequenceNumber", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the AuthorizationMessage.
		''' </summary>
		Public Property AuthorizationMessage As String
			Get
				Return m_AuthorizationMessage
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_AuthorizationMessage, value, "AuthorizationMessage", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the AuthorizationCode.
		''' </summary>
		Public Property AuthorizationCode As String
			Get
				Return m_AuthorizationCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_AuthorizationCode, value, "AuthorizationCode", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the PaymentProcessorTransactionStatusTypeId.
		''' </summary>
		Public Property PaymentProcessorTransactionStatusTypeId As Diamond.Common.Enums.PaymentProcessor.TransactionStatusType
			Get
				Return m_PaymentProcessorTransactionStatusTypeId
			End Get
			Set(ByVal value As Diamond.Common.Enums.PaymentProcessor.TransactionStatusType)
				' With EmitDefaultValue:=False, the enum member whose underlying value is 0 is not
				' written and reads back as that same member.
				SetFieldValue(m_PaymentProcessorTransactionStatusTypeId, value, "PaymentProcessorTransactionStatusTypeId", True)
			End Set
		End Property

		#End Region

		#Region "Serialization Methods"

		''' <summary>
		''' Before writing, each of the three strings that is empty or whitespace-only becomes
		''' Nothing so it is omitted; for example, an AuthorizationCode of " " is not written.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_SequenceNumber) Then
				m_SequenceNumber = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_AuthorizationMessage) Then
				m_AuthorizationMessage = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_AuthorizationCode) Then
				m_AuthorizationCode = Nothing
			End If
		End Sub

		''' <summary>
		''' After writing, Nothing becomes String.Empty again. The whitespace is lost, so " " is now
		''' String.Empty in memory.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_SequenceNumber Is Nothing Then
				m_SequenceNumber = String.Empty
			End If
			If m_AuthorizationMessage Is Nothing Then
				m_AuthorizationMessage = String.Empty
			End If
			If m_AuthorizationCode Is Nothing Then
				m_AuthorizationCode = String.Empty
			End If
		End Sub

		''' <summary>
		''' After reading, strings absent from the payload are set to String.Empty. The enum needs
		''' no such step because a value type cannot be Nothing.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_SequenceNumber Is Nothing Then
				m_SequenceNumber = String.Empty
			End If
			If m_AuthorizationMessage Is Nothing Then
				m_AuthorizationMessage = String.Empty
			End If
			If m_AuthorizationCode Is Nothing Then
				m_AuthorizationCode = String.Empty
			End If
		End Sub

		#End Region

	End Class


End Namespace
