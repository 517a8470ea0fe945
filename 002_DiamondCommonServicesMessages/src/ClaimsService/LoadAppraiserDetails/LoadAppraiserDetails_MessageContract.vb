' Binds the LoadAppraiserDetails request and response data to WCF message contracts, with body
' wrappers named LoadAppraiserDetails.Request and LoadAppraiserDetails.Response.
Imports System.ServiceModel

Namespace ClaimsService.LoadAppraiserDetails
	<MessageContract(WrapperName:="LoadAppraiserDetails.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

	<MessageContract(WrapperName:="LoadAppraiserDetails.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
