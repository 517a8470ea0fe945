' Message contract for the LoadPayeeEFTAccount reply, typed on ResponseData through ResponseBase.
Imports System.ServiceModel

Namespace ClaimsService.LoadPayeeEFTAccount
	<MessageContract(WrapperName := "LoadPayeeEFTAccount.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
