' Message contract for the SaveAssignment reply, typed on ResponseData through ResponseBase.
Imports System.ServiceModel

Namespace ClaimsService.SaveAssignment
	<MessageContract(WrapperName := "SaveAssignment.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
