' WCF message contract that wraps OrderAutoInfo RequestData as OrderAutoInfo.Request.
Imports System.ServiceModel

Namespace ThirdPartyService.OrderAutoInfo

    <MessageContract(WrapperName:="OrderAutoInfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
End Namespace
