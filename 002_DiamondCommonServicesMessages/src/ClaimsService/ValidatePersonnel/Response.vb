' Wraps ValidatePersonnel's ResponseData in a WCF message contract with the wrapper element
' ValidatePersonnel.Response.
Imports System.ServiceModel

Namespace ClaimsService.ValidatePersonnel

    <MessageContractAttribute(WrapperName:="ValidatePersonnel.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
