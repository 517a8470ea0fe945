' Binds the LoadClaimControlPropertyAppraisal request and response data to WCF message contracts,
' with body wrappers named after the operation plus .Request or .Response.
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimControlPropertyAppraisal
	<MessageContract(WrapperName:="LoadClaimControlPropertyAppraisal.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadClaimControlPropertyAppraisal.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
