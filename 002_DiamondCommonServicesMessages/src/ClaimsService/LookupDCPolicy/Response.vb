' Message contract for the LookupDCPolicy reply, typed on ResponseData through ResponseBase.
Imports System.ServiceModel

Namespace ClaimsService.LookupDCPolicy
	<MessageContract(WrapperName := "LookupDCPolicy.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
