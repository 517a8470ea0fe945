' Request and response message contracts for GetAccountInfo, each closing a generic base over this
' operation's data class.
Imports System.ServiceModel

Namespace BillingService.GetAccountInfo
	<MessageContract(WrapperName:="GetAccountInfo.Request")> _
	Public Class Request
		Inherits RequestBase(Of Diamond.Common.Services.Messages.BillingService.GetAccountInfo.RequestData)
	End Class

	<MessageContract(WrapperName:="GetAccountInfo.Response")> _
	Public Class Response
		Inherits ResponseBase(Of Diamond.Common.Services.Messages.BillingService.GetAccountInfo.ResponseData)
	End Class
End Namespace
