' Message contract for LoadAssignment, typed on RequestData through RequestBase.
Imports System.ServiceModel

Namespace ClaimsService.LoadAssignment
	<MessageContract(WrapperName := "LoadAssignment.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace
