' Binds the SaveTransactionCheckItem request and response data to WCF message contracts wrapped
' under the operation name plus .Request or .Response.
Imports System.ServiceModel

Namespace ClaimsService.SaveTransactionCheckItem
	<MessageContract(WrapperName:="SaveTransactionCheckItem.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SaveTransactionCheckItem.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
