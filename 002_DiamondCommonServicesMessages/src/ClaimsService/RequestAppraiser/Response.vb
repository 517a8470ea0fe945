' Binds RequestAppraiser response data into a WCF message wrapped as RequestAppraiser.Response.
Imports System.ServiceModel

Namespace ClaimsService.RequestAppraiser

    <MessageContract(WrapperName:="RequestAppraiser.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
