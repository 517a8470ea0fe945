' Wraps LoadFeatureInitialReserves' ResponseData in a WCF message contract with the wrapper
' element LoadFeatureInitialReserves.Response.
Imports System.ServiceModel

Namespace ClaimsService.LoadFeatureInitialReserves

    <MessageContractAttribute(WrapperName:="LoadFeatureInitialReserves.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
