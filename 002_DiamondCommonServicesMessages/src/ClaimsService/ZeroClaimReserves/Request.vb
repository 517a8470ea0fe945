' Request message wrapper for ZeroClaimReserves, with RequestData as its body.
Imports System.ServiceModel

Namespace ClaimsService.ZeroClaimReserves
    <MessageContract(WrapperName:="ZeroClaimReserves.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
End Namespace
