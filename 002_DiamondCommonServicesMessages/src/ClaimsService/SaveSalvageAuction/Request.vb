' Binds SaveSalvageAuction request data into a WCF message wrapped as SaveSalvageAuction.Request.
Imports System.ServiceModel

Namespace ClaimsService.SaveSalvageAuction

    <MessageContract(WrapperName:="SaveSalvageAuction.Request")>
    Public Class Request
        Inherits RequestBase(of RequestData)

    End Class

End Namespace
