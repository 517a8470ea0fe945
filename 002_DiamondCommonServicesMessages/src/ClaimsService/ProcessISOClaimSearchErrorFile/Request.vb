' Message contract for ProcessISOClaimSearchErrorFile, typed on RequestData through RequestBase.
Imports System.ServiceModel

Namespace ClaimsService.ProcessISOClaimSearchErrorFile
	<MessageContract(WrapperName := "ProcessISOClaimSearchErrorFile.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace
