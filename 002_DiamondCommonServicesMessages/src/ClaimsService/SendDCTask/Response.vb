' Message contract for the SendDCTask reply, typed on ResponseData through ResponseBase.
Imports System.ServiceModel

Namespace ClaimsService.SendDCTask
	<MessageContract(WrapperName := "SendDCTask.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
