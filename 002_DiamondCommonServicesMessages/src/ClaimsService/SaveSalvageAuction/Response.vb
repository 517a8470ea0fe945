' Binds SaveSalvageAuction response data into a WCF message wrapped as
' SaveSalvageAuction.Response.
Imports System.ServiceModel

Namespace ClaimsService.SaveSalvageAuction

    <MessageContract(WrapperName:="SaveSalvageAuction.Response")>
    Public Class Response
        Inherits ResponseBase(of ResponseData)

    End Class

End Namespace
