' Wraps SaveInitialTransactions' RequestData in a WCF message contract with the wrapper element
' SaveInitialTransactions.Request.
Imports System.ServiceModel

Namespace ClaimsService.SaveInitialTransactions

    <MessageContractAttribute(WrapperName:="SaveInitialTransactions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
