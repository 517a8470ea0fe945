' Wraps ValidateLossNoticeProperty's ResponseData in a WCF message contract with the wrapper
' element ValidateLossNoticeProperty.Response.
Imports System.ServiceModel

Namespace ClaimsService.ValidateLossNoticeProperty

    <MessageContractAttribute(WrapperName:="ValidateLossNoticeProperty.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
