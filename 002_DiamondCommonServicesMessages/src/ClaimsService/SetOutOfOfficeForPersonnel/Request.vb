' Message contract for SetOutOfOfficeForPersonnel, typed on RequestData through RequestBase.
Imports System.ServiceModel

Namespace ClaimsService.SetOutOfOfficeForPersonnel
	<MessageContract(WrapperName := "SetOutOfOfficeForPersonnel.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace
