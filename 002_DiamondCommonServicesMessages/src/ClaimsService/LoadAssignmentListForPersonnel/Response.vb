' Message contract for the LoadAssignmentListForPersonnel reply, typed on ResponseData through
' ResponseBase.
Imports System.ServiceModel

Namespace ClaimsService.LoadAssignmentListForPersonnel
	<MessageContract(WrapperName := "LoadAssignmentListForPersonnel.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
