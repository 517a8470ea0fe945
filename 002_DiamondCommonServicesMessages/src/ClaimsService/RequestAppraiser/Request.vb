' Binds RequestAppraiser request data into a WCF message wrapped as RequestAppraiser.Request.
Imports System.ServiceModel

Namespace ClaimsService.RequestAppraiser

    <MessageContract(WrapperName:="RequestAppraiser.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
