' Wraps LoadFeatureInitialReserves' RequestData in a WCF message contract with the wrapper element
' LoadFeatureInitialReserves.Request.
Imports System.ServiceModel

Namespace ClaimsService.LoadFeatureInitialReserves

    <MessageContractAttribute(WrapperName:="LoadFeatureInitialReserves.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
