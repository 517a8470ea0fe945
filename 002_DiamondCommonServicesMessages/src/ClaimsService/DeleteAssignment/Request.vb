' Message contract for DeleteAssignment, typed on RequestData through RequestBase.
Imports System.ServiceModel

Namespace ClaimsService.DeleteAssignment
	<MessageContract(WrapperName := "DeleteAssignment.Request")> _
	Public Class Request
	    Inherits RequestBase(Of RequestData)
	End Class
End Namespace
