' Declares the LoadSuspenseAccounts message pair: Request and Response bind the generic
' RequestBase and ResponseBase to RequestData and ResponseData under fixed wrapper names.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Accounting
Imports System.ServiceModel

Namespace AccountingService.LoadSuspenseAccounts

    <MessageContract(WrapperName:="LoadSuspenseAccounts.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadSuspenseAccounts.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
