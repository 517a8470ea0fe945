' WCF message contract that carries OrderAutoInfo ResponseData as OrderAutoInfo.Response.
Imports System.ServiceModel

Namespace ThirdPartyService.OrderAutoInfo

    <MessageContract(WrapperName:="OrderAutoInfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
