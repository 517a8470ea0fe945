' Wraps SaveInitialTransactions' ResponseData in a WCF message contract with the wrapper element
' SaveInitialTransactions.Response.
Imports System.ServiceModel

Namespace ClaimsService.SaveInitialTransactions

    <MessageContractAttribute(WrapperName:="SaveInitialTransactions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
