' Wraps LoadSubExposureList's RequestData in a WCF message contract with the wrapper element
' LoadSubExposureList.Request.
Imports System.ServiceModel

Namespace ClaimsService.LoadSubExposureList

    <MessageContractAttribute(WrapperName:="LoadSubExposureList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
