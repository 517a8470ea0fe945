' Wraps LoadExposureDefault's RequestData in a WCF message contract with the wrapper element
' LoadExposureDefault.Request.
Imports System.ServiceModel

Namespace ClaimsService.LoadExposureDefault

    <MessageContractAttribute(WrapperName:="LoadExposureDefault.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
