' Wraps LoadSubExposureDefault's RequestData in a WCF message contract with the wrapper element
' LoadSubExposureDefault.Request.
Imports System.ServiceModel

Namespace ClaimsService.LoadSubExposureDefault

    <MessageContractAttribute(WrapperName:="LoadSubExposureDefault.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
