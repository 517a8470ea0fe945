' Wraps LoadCoverageList's RequestData in a WCF message contract with the wrapper element
' LoadCoverageList.Request.
Imports System.ServiceModel

Namespace ClaimsService.LoadCoverageList

    <MessageContractAttribute(WrapperName:="LoadCoverageList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
