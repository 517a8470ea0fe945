' Request and response message contracts for GetAccountNextActivity, each an empty subclass of a
' generic base typed with this operation's data class.
Imports System.ServiceModel

Namespace BillingService.GetAccountNextActivity
	<MessageContract(WrapperName:="GetAccountNextActivity.Request")> _
	Public Class Request
		Inherits RequestBase(Of Diamond.Common.Services.Messages.BillingService.GetAccountNextActivity.RequestData)
	End Class

	<MessageContract(WrapperName:="GetAccountNextActivity.Response")> _
	Public Class Response
		Inherits ResponseBase(Of Diamond.Common.Services.Messages.BillingService.GetAccountNextActivity.ResponseData)
	End Class
End Namespace
