' Binds the SaveTransaction request and response data to WCF message contracts; both classes are
' also marked Serializable so runtime serialization can handle them.
Imports System.ServiceModel

Namespace ClaimsService.SaveTransaction
	<Serializable()> _
	<MessageContract(WrapperName:="SaveTransaction.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<Serializable()> _
	<MessageContract(WrapperName:="SaveTransaction.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
