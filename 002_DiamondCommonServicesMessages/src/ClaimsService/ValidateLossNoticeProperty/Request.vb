' Wraps ValidateLossNoticeProperty's RequestData in a WCF message contract with the wrapper
' element ValidateLossNoticeProperty.Request.
Imports System.ServiceModel

Namespace ClaimsService.ValidateLossNoticeProperty

    <MessageContractAttribute(WrapperName:="ValidateLossNoticeProperty.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
