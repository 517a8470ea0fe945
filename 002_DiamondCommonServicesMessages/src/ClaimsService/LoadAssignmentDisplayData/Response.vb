' Message contract for the LoadAssignmentDisplayData reply, typed on ResponseData through
' ResponseBase.
Imports System.ServiceModel

Namespace ClaimsService.LoadAssignmentDisplayData
	<MessageContract(WrapperName := "LoadAssignmentDisplayData.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
