' Message contract for the LoadClaimObject reply, typed on ResponseData through ResponseBase.
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimObject
	<MessageContract(WrapperName := "LoadClaimObject.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
