' Binds the LoadAppraiserList request and response data to WCF message contracts wrapped as
' LoadAppraiserList.Request and LoadAppraiserList.Response.
Imports System.ServiceModel

Namespace ClaimsService.LoadAppraiserList
	<MessageContract(WrapperName:="LoadAppraiserList.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

	<MessageContract(WrapperName:="LoadAppraiserList.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
