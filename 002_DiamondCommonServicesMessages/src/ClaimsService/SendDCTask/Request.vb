' Message contract for SendDCTask, typed on RequestData through RequestBase.
Imports System.ServiceModel

Namespace ClaimsService.SendDCTask
	<MessageContract(WrapperName := "SendDCTask.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace
