' Wraps LoadExposureDefault's ResponseData in a WCF message contract with the wrapper element
' LoadExposureDefault.Response.
Imports System.ServiceModel

Namespace ClaimsService.LoadExposureDefault

    <MessageContractAttribute(WrapperName:="LoadExposureDefault.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
