' Message contract for the DeleteAssignment reply, typed on ResponseData through ResponseBase.
Imports System.ServiceModel

Namespace ClaimsService.DeleteAssignment
	<MessageContract(WrapperName := "DeleteAssignment.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
