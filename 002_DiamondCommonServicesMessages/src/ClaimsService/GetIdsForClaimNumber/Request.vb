' Message contract for GetIdsForClaimNumber, typed on RequestData through RequestBase.
Imports System.ServiceModel

Namespace ClaimsService.GetIdsForClaimNumber
	<MessageContract(WrapperName := "GetIdsForClaimNumber.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace
