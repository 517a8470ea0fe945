' Request and response message contracts for DeleteFutureCash, each closing a generic base over
' this operation's data class.
Imports System.ServiceModel

Namespace BillingService.DeleteFutureCash
	<MessageContract(WrapperName:="DeleteFutureCash.Request")> _
	Public Class Request
		Inherits RequestBase(Of Diamond.Common.Services.Messages.BillingService.DeleteFutureCash.RequestData)
	End Class

	<MessageContract(WrapperName:="DeleteFutureCash.Response")> _
	Public Class Response
		Inherits ResponseBase(Of Diamond.Common.Services.Messages.BillingService.DeleteFutureCash.ResponseData)
	End Class
End Namespace
