' Wraps LoadExposureList's ResponseData in a WCF message contract with the wrapper element
' LoadExposureList.Response.
Imports System.ServiceModel

Namespace ClaimsService.LoadExposureList

    <MessageContractAttribute(WrapperName:="LoadExposureList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
