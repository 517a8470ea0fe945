' Request and response message contracts for DoesPolicyHaveCashOrCredit, both empty subclasses of
' generic bases typed with this operation's data classes.
Imports System.ServiceModel

Namespace BillingService.DoesPolicyHaveCashOrCredit
	<MessageContract(WrapperName:="DoesPolicyHaveCashOrCredit.Request")> _
	Public Class Request
		Inherits RequestBase(Of Diamond.Common.Services.Messages.BillingService.DoesPolicyHaveCashOrCredit.RequestData)
	End Class

	<MessageContract(WrapperName:="DoesPolicyHaveCashOrCredit.Response")> _
	Public Class Response
		Inherits ResponseBase(Of Diamond.Common.Services.Messages.BillingService.DoesPolicyHaveCashOrCredit.ResponseData)
	End Class
End Namespace
