' Message contract for the ProcessISOClaimSearchErrorFile reply, typed on ResponseData through
' ResponseBase.
Imports System.ServiceModel

Namespace ClaimsService.ProcessISOClaimSearchErrorFile
	<MessageContract(WrapperName := "ProcessISOClaimSearchErrorFile.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
