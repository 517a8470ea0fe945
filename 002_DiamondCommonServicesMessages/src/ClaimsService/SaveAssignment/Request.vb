' Message contract for SaveAssignment, typed on RequestData through RequestBase.
Imports System.ServiceModel

Namespace ClaimsService.SaveAssignment
	<MessageContract(WrapperName := "SaveAssignment.Request")> _
	Public Class Request
	    Inherits RequestBase(Of RequestData)
	End Class
End Namespace
