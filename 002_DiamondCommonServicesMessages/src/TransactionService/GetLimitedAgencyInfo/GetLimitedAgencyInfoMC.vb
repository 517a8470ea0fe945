' Declares the GetLimitedAgencyInfo message contracts over the TransactionService generic bases.
' Neither class declares a constructor, so each gets the implicit one that calls the base
' parameterless constructor.
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.TransactionService.RequestBase
Imports Diamond.Common.Services.Messages.TransactionService.ResponseBase

Namespace TransactionService.GetLimitedAgencyInfo
    <MessageContract(WrapperName:="GetLimitedAgencyInfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetLimitedAgencyInfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
