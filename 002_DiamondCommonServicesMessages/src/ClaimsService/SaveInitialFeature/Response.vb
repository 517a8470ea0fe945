' Wraps SaveInitialFeature's ResponseData in a WCF message contract with the wrapper element
' SaveInitialFeature.Response.
Imports System.ServiceModel

Namespace ClaimsService.SaveInitialFeature

    <MessageContractAttribute(WrapperName:="SaveInitialFeature.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
