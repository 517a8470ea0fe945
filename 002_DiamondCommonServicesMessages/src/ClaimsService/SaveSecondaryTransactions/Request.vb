' Wraps SaveSecondaryTransactions' RequestData in a WCF message contract with the wrapper element
' SaveSecondaryTransactions.Request.
Imports System.ServiceModel

Namespace ClaimsService.SaveSecondaryTransactions

    <MessageContractAttribute(WrapperName:="SaveSecondaryTransactions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
