' Message contract for LoadAssignmentDisplayData, typed on RequestData through RequestBase.
Imports System.ServiceModel

Namespace ClaimsService.LoadAssignmentDisplayData
	<MessageContract(WrapperName := "LoadAssignmentDisplayData.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace
