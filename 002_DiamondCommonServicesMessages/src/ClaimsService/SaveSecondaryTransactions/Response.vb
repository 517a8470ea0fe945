' Wraps SaveSecondaryTransactions' ResponseData in a WCF message contract with the wrapper element
' SaveSecondaryTransactions.Response.
Imports System.ServiceModel

Namespace ClaimsService.SaveSecondaryTransactions

    <MessageContractAttribute(WrapperName:="SaveSecondaryTransactions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
