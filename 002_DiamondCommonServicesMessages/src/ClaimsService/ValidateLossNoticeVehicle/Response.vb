' Wraps ValidateLossNoticeVehicle's ResponseData in a WCF message contract with the wrapper
' element ValidateLossNoticeVehicle.Response.
Imports System.ServiceModel

Namespace ClaimsService.ValidateLossNoticeVehicle

    <MessageContractAttribute(WrapperName:="ValidateLossNoticeVehicle.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
