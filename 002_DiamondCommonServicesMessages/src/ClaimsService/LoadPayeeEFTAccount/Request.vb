' Message contract for LoadPayeeEFTAccount, typed on RequestData through RequestBase.
Imports System.ServiceModel

Namespace ClaimsService.LoadPayeeEFTAccount
	<MessageContract(WrapperName := "LoadPayeeEFTAccount.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace
