' Wraps LoadCoverageList's ResponseData in a WCF message contract with the wrapper element
' LoadCoverageList.Response.
Imports System.ServiceModel

Namespace ClaimsService.LoadCoverageList

    <MessageContractAttribute(WrapperName:="LoadCoverageList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
