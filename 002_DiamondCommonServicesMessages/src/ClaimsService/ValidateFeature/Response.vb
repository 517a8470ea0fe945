' Wraps ValidateFeature's ResponseData in a WCF message contract with the wrapper element
' ValidateFeature.Response.
Imports System.ServiceModel

Namespace ClaimsService.ValidateFeature

    <MessageContractAttribute(WrapperName:="ValidateFeature.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
