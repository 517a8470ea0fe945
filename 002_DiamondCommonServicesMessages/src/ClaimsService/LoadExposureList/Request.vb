' Wraps LoadExposureList's RequestData in a WCF message contract with the wrapper element
' LoadExposureList.Request.
Imports System.ServiceModel

Namespace ClaimsService.LoadExposureList

    <MessageContractAttribute(WrapperName:="LoadExposureList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
