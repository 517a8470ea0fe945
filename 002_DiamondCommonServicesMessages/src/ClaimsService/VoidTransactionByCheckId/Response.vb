' Wraps ResponseData in the message contract for the VoidTransactionByCheckId reply.
Imports System.ServiceModel

Namespace ClaimsService.VoidTransactionByCheckId

	<MessageContract(WrapperName:="VoidTransactionByCheckId.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class


End Namespace
