' Defines the request and response envelopes for looking up a claim by external account number.
' Each carries a typed data body through the generic base classes.
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.FindClaimByExternalAccountNumber

	<MessageContract(WrapperName:="FindClaimByExternalAccountNumber.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	<MessageContract(WrapperName:="FindClaimByExternalAccountNumber.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

End Namespace
