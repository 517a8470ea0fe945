' Wraps LoadSubExposureList's ResponseData in a WCF message contract with the wrapper element
' LoadSubExposureList.Response.
Imports System.ServiceModel

Namespace ClaimsService.LoadSubExposureList

    <MessageContractAttribute(WrapperName:="LoadSubExposureList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
