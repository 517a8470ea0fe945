' Wraps ValidatePersonnel's RequestData in a WCF message contract with the wrapper element
' ValidatePersonnel.Request.
Imports System.ServiceModel

Namespace ClaimsService.ValidatePersonnel

    <MessageContractAttribute(WrapperName:="ValidatePersonnel.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
