' Request and response message contracts for GetAccountReceivables, closing the generic bases over
' this operation's data classes.
Imports System.ServiceModel

Namespace BillingService.GetAccountReceivables
	<MessageContract(WrapperName:="GetAccountReceivables.Request")> _
	Public Class Request
		Inherits RequestBase(Of Diamond.Common.Services.Messages.BillingService.GetAccountReceivables.RequestData)
	End Class

	<MessageContract(WrapperName:="GetAccountReceivables.Response")> _
	Public Class Response
		Inherits ResponseBase(Of Diamond.Common.Services.Messages.BillingService.GetAccountReceivables.ResponseData)
	End Class
End Namespace
