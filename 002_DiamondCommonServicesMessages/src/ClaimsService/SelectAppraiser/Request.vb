' Binds SelectAppraiser request data into a WCF message wrapped as SelectAppraiser.Request.
Imports System.ServiceModel

Namespace ClaimsService.SelectAppraiser

    <MessageContract(wrapperName:="SelectAppraiser.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
