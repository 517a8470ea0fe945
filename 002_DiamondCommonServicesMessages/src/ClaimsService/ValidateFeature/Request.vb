' Wraps ValidateFeature's RequestData in a WCF message contract with the wrapper element
' ValidateFeature.Request.
Imports System.ServiceModel

Namespace ClaimsService.ValidateFeature

    <MessageContractAttribute(WrapperName:="ValidateFeature.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

End Namespace
