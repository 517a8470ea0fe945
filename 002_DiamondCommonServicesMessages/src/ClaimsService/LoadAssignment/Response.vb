' Message contract for the LoadAssignment reply, typed on ResponseData through ResponseBase.
Imports System.ServiceModel

Namespace ClaimsService.LoadAssignment
	<MessageContract(WrapperName := "LoadAssignment.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
