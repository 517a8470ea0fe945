' Binds the UpdateSplitTransactionAmount request and response data to WCF message contracts
' wrapped as UpdateSplitTransactionAmount.Request and UpdateSplitTransactionAmount.Response.
Imports System.ServiceModel

Namespace ClaimsService.UpdateSplitTransactionAmount
	<MessageContract(WrapperName:="UpdateSplitTransactionAmount.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="UpdateSplitTransactionAmount.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
