' Response message for ChangeLossDate; its body is the ResponseData type in this namespace.
Imports System.ServiceModel

Namespace ClaimsService.ChangeLossDate
    <MessageContract(WrapperName:="ChangeLossDate.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
