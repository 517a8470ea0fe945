' Message contract for the GetIdsForClaimNumber reply, typed on ResponseData through ResponseBase.
Imports System.ServiceModel

Namespace ClaimsService.GetIdsForClaimNumber
	<MessageContract(WrapperName := "GetIdsForClaimNumber.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
