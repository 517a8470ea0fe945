' Defines the GetProcessingFeeMessage message pair: the request sends a policy id and a payment
' amount, and the response returns a text message. Both data classes keep their values in private
' fields that are the real data members, with wire names taken from each Name argument.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CreditCardService.GetProcessingFeeMessage
	''' <summary>
	''' RequestData for GetProcessingFeeMessage
	''' </summary>
	<DataContract>
	Public Class RequestData
		Inherits RequestDataBase

		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set(value As Integer)
				m_PolicyId = value
			End Set
		End Property
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		Public Property PaymentAmount As Decimal
			Get
				Return m_PaymentAmount
			End Get
			Set(value As Decimal)
				m_PaymentAmount = value
			End Set
		End Property
		''' <summary>
		''' A zero amount is not written and is read back as zero, so the receiver cannot tell zero
		''' from an amount that was never set.
		''' </summary>
		<DataMember(Name:="PaymentAmount", EmitDefaultValue:=False)>
		Private m_PaymentAmount As Decimal

		''' <summary>
		''' These serializer callbacks run before writing, after writing and after reading, and they
		''' do nothing here.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub
		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

	End Class

	''' <summary>
	''' ResponseData for GetProcessingFeeMessage
	''' </summary>
	<DataContract>
	Public Class ResponseData
		Inherits ResponseDataBase

		Public Property ProcessingFeeMessage As String
			Get
				Return m_ProcessingFeeMessage
			End Get
			Set(value As String)
				m_ProcessingFeeMessage = value
			End Set
		End Property
		''' <summary>
		''' A Nothing message is omitted, but an empty string is still written, so the reader sees
		''' Nothing and empty differently.
		''' </summary>
		<DataMember(Name:="ProcessingFeeMessage", EmitDefaultValue:=False)>
		Private m_ProcessingFeeMessage As String

		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub
		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

	End Class


	''' <summary>
	''' Request for GetProcessingFeeMessage
	''' </summary> 
	<MessageContract(WrapperName:="GetProcessingFeeMessage.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	''' <summary>
	''' Response for GetProcessingFeeMessage
	''' </summary>
	<MessageContract(WrapperName:="GetProcessingFeeMessage.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
