' Wraps ValidateLossNoticeVehicle's RequestData in a WCF message contract with the wrapper element
' ValidateLossNoticeVehicle.Request.
Imports System.ServiceModel

Namespace ClaimsService.ValidateLossNoticeVehicle

    <MessageContractAttribute(WrapperName:="ValidateLossNoticeVehicle.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
