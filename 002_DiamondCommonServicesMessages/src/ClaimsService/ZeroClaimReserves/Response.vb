' Request message wrapper for ZeroClaimReserves responses, with ResponseData as its body.
Imports System.ServiceModel

Namespace ClaimsService.ZeroClaimReserves
    <MessageContract(WrapperName:="ZeroClaimReserves.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
