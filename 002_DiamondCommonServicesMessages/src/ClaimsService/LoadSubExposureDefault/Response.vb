' Wraps LoadSubExposureDefault's ResponseData in a WCF message contract with the wrapper element
' LoadSubExposureDefault.Response.
Imports System.ServiceModel

Namespace ClaimsService.LoadSubExposureDefault

    <MessageContractAttribute(WrapperName:="LoadSubExposureDefault.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
