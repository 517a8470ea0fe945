' Message contract for LoadAssignmentListForPersonnel, typed on RequestData through RequestBase.
Imports System.ServiceModel

Namespace ClaimsService.LoadAssignmentListForPersonnel
	<MessageContract(WrapperName := "LoadAssignmentListForPersonnel.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace
