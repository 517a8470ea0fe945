' Wraps SaveInitialFeature's RequestData in a WCF message contract with the wrapper element
' SaveInitialFeature.Request.
Imports System.ServiceModel

Namespace ClaimsService.SaveInitialFeature

    <MessageContractAttribute(WrapperName:="SaveInitialFeature.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
