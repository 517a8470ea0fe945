' Request and response message contracts for GetAccountBalance, closing the generic bases over
' this operation's data classes.
Imports System.ServiceModel

Namespace BillingService.GetAccountBalance
	<MessageContract(WrapperName:="GetAccountBalance.Request")> _
	Public Class Request
		Inherits RequestBase(Of Diamond.Common.Services.Messages.BillingService.GetAccountBalance.RequestData)
	End Class

	<MessageContract(WrapperName:="GetAccountBalance.Response")> _
	Public Class Response
		Inherits ResponseBase(Of Diamond.Common.Services.Messages.BillingService.GetAccountBalance.ResponseData)
	End Class
End Namespace
