Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports Diamond.Common.Services.Messages.CoreService
Imports Diamond.Common.Objects.Claims.Transaction

Namespace ClaimsService.DigitalPaymentResendNotifications

	''' <summary>
	''' Represents the data transfer objects associated with a request.
	''' </summary>
	''' <remarks></remarks>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Holds the transactionData object that will be used to resend Notifications for the given Transaction
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks>The TransactionData object in the CreateNotifications request makes Notifications for the given Transaction</remarks>
		<DataMember(Name:="TransactionData", EmitDefaultValue:=False)>
		Public Property TransactionData As TransactionData

		''' <summary>
		''' Does nothing. Each class may have only one method per callback attribute, so
		''' request-side normalization, such as blanking whitespace strings, belongs here.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

	End Class

	''' <summary>
	''' Represents the data transfer objects associated with a response.
	''' </summary>
	''' <remarks></remarks>
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' This property when sets to true indicates success
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Public Property Success As Boolean

		''' <summary>
		''' Does nothing; Success needs no normalization, since a False value is simply left out and
		''' read back as False.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		''' <summary>
		''' Does nothing; runs after reading, when members absent from the message hold their type
		''' defaults.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

	End Class

	''' <summary>
	''' Represents the SOAP message contract for the request.
	''' </summary>
	''' <remarks></remarks>
	<MessageContract(WrapperName:="DigitalPaymentResendNotifications.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' Represents the SOAP message contract for the response.
	''' </summary>
	''' <remarks></remarks>
	<MessageContract(WrapperName:="DigitalPaymentResendNotifications.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
