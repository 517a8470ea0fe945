' Request message wrapper for ZeroFeatureReserves responses, with ResponseData as its body.
Imports System.ServiceModel

Namespace ClaimsService.ZeroFeatureReserves
    <MessageContract(WrapperName:="ZeroFeatureReserves.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
