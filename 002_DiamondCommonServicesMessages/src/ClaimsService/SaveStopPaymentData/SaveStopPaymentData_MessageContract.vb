' Binds the SaveStopPaymentData request and response data to WCF message contracts wrapped as
' SaveStopPaymentData.Request and SaveStopPaymentData.Response.
Imports System.ServiceModel

Namespace ClaimsService.SaveStopPaymentData
	<MessageContract(WrapperName:="SaveStopPaymentData.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SaveStopPaymentData.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
