Option Strict On
Option Explicit On
Option Infer Off

Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.IsTransactionReissued
    ''' <summary>
    ''' MessageData is contained in ResponseBase
    ''' </summary>
    <MessageContract(WrapperName:="IsTransactionReissued.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
