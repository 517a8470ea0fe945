' Binds the UpdateReissue request and response data to WCF message contracts wrapped as
' UpdateReissue.Request and UpdateReissue.Response.
Imports System.ServiceModel

Namespace ClaimsService.UpdateReissue
	<MessageContract(WrapperName:="UpdateReissue.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="UpdateReissue.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
