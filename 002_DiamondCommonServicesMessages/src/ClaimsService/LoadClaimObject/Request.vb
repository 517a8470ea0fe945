' Message contract for LoadClaimObject, typed on RequestData through RequestBase.
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimObject
	<MessageContract(WrapperName := "LoadClaimObject.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace
