' Message types for recording a refund check against a policy. The request carries the policy id,
' amount, check date, check number, payee source, a billing reason id and a Boolean flag; the
' response carries a success flag. The three hooks keep a blank check number out of the message:
' OnSerializingMethod turns empty or whitespace text into Nothing so that EmitDefaultValue drops
' it, and OnSerializedMethod then sets the sender's field to String.Empty. OnDeserializedMethod
' does the same on the receiver when the member was missing, so after any pass through the
' serializer CheckNumber is never Nothing.
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.ProcessRefundCheck

	''' <remarks>
	''' </remarks>
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Integer

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="CashAmount", EmitDefaultValue:=False)> _
		Private m_CashAmount As Decimal

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="CheckDate", EmitDefaultValue:=False)> _
		Private m_CheckDate As InsDateTime

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="CheckNumber", EmitDefaultValue:=False)> _
		Private m_CheckNumber As String

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="CheckPayeeId", EmitDefaultValue:=False)> _
		Private m_CheckPayeeId As NameAddressSource

		''' <summary>
		''' A BillingReasonId of 0 is omitted from the message and reads back as 0.
		''' </summary>
		<DataMember(Name:="BillingReasonId", EmitDefaultValue:=False)> _
		Private m_BillingReasonId As Integer

		''' <summary>
		''' Sent only when True. The wire name is fixed by the DataMember attribute, so renaming the
		''' field does not change the message.
		''' </summary>
		<DataMember(Name:="SendToPeopleSoftAsEFTRefund", EmitDefaultValue:=False)> _
		Private m_SendToPeopleSoftAsEFTRefund As Boolean

		''' <remarks>
		''' </remarks>
		Public Property PolicyId() As Integer
			Get
				' A PolicyId of 0 is not written and reads back as 0.
				Return m_PolicyId
			End Get
			Set(ByVal Value As Integer)
				m_PolicyId = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property CashAmount() As Decimal
			Get
				' A CashAmount of zero is left out of the message. The sign is not checked here,
				' so the value is passed on as given.
				Return m_CashAmount
			End Get
			Set(ByVal Value As Decimal)
				m_CashAmount = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property CheckDate() As InsDateTime
			Get
				' Stored as InsDateTime and omitted when it equals that type's default value.
				Return m_CheckDate
			End Get
			Set(ByVal Value As InsDateTime)
				m_CheckDate = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property CheckNumber() As String
			Get
				Return m_CheckNumber
			End Get
			Set(ByVal Value As String)
				m_CheckNumber = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property CheckPayeeId() As NameAddressSource
			Get
				' Holds a NameAddressSource enum value; the member with underlying value 0 is not
				' sent.
				Return m_CheckPayeeId
			End Get
			Set(ByVal Value As NameAddressSource)
				m_CheckPayeeId = Value
			End Set
		End Property

		Public Property BillingReasonId() As Integer
			Get
				Return m_BillingReasonId
			End Get
			Set(ByVal Value As Integer)
				m_BillingReasonId = Value
			End Set
		End Property

		Public Property SendToPeopleSoftAsEFTRefund() As Boolean
			Get
				Return m_SendToPeopleSoftAsEFTRefund
			End Get
			Set(ByVal Value As Boolean)
				m_SendToPeopleSoftAsEFTRefund = Value
			End Set
		End Property

		''<remarks>
		'' Check the m_CheckNumber on serialize
		''</remarks>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' For example, "" or "   " becomes Nothing, while " 123 " is kept as it is, spaces
			' included.
			If String.IsNullOrWhiteSpace(m_CheckNumber) Then
				m_CheckNumber = Nothing
			End If
		End Sub

		''<remarks>
		'' If m_CheckNumber was dropped on serialize then set m_CheckNumber to String.Empty
		''</remarks>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Because this runs after writing, a whitespace-only number such as "  " ends up as
			' String.Empty on the sender rather than its original text.
			If m_CheckNumber Is Nothing Then
				m_CheckNumber = String.Empty
			End If
		End Sub

		''<remarks>
		'' If m_CheckNumber is Nothing then set it to String.Empty
		''</remarks>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' A message without CheckNumber yields String.Empty, matching the sender's state after
			' OnSerializedMethod.
			If m_CheckNumber Is Nothing Then
				m_CheckNumber = String.Empty
			End If
		End Sub
	End Class

	''' <remarks>
	''' </remarks>
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		''' <remarks>
		''' </remarks>
		Public Property Success() As Boolean
			Get
				' A False result is not written, and the receiver reads the missing member as
				' False.
				Return m_Success
			End Get
			Set(ByVal Value As Boolean)
				m_Success = Value
			End Set
		End Property

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="ProcessRefundCheck.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="ProcessRefundCheck.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
