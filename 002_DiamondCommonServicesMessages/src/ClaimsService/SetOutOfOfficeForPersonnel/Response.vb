' Message contract for the SetOutOfOfficeForPersonnel reply, typed on ResponseData through
' ResponseBase.
Imports System.ServiceModel

Namespace ClaimsService.SetOutOfOfficeForPersonnel
	<MessageContract(WrapperName := "SetOutOfOfficeForPersonnel.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
