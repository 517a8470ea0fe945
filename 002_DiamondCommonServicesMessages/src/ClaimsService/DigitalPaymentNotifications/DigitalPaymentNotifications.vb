Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports Diamond.Common.Services.Messages.CoreService
Imports PaymentFeedback = Diamond.Common.Objects.Claims.DigitalPayment.API.WebHook.PaymentFeedback

Namespace ClaimsService.DigitalPaymentNotifications

	''' <summary>
	''' Represents the data transfer objects associated with a request.
	''' </summary>
	''' <remarks></remarks>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Holds the notification payload sent for a Transaction
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks>The PayLoad in the Notifications request carries the notification content for the given Transaction</remarks>
		<DataMember(Name:="PayLoad", EmitDefaultValue:=False)>
		Public Property PayLoad As String

		''' <summary>
		''' Gets or sets the InterfaceTypeId
		''' </summary>
		''' <value>Integer.</value>
		''' <returns></returns>
		''' <remarks>
		''' </remarks>
		<DataMember(Name:="InterfaceTypeId", EmitDefaultValue:=False)>
		Public Property InterfaceTypeId As Integer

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
		''' The New initializer runs only when the object is constructed, so a sender always has an
		''' instance and, since it is not Nothing, always writes it. Deserialization skips
		''' constructors, so a receiver gets Nothing when the message has no PaymentFeedbackResponse
		''' element.
		''' </summary>
		<DataMember(Name:="PaymentFeedbackResponse", EmitDefaultValue:=False)>
		Public Property PaymentFeedbackResponse As New PaymentFeedback.Response

	End Class

	''' <summary>
	''' Represents the SOAP message contract for the request.
	''' </summary>
	''' <remarks></remarks>
	<MessageContract(WrapperName:="DigitalPaymentPaymentNotification.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' Represents the SOAP message contract for the response.
	''' </summary>
	''' <remarks></remarks>
	<MessageContract(WrapperName:="DigitalPaymentPaymentNotification.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
