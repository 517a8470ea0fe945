' Wraps the validation request and response bodies in message contracts whose wrappers are named
' ValidateBook.Request and ValidateBook.Response.
Imports System.ServiceModel

Namespace ConfigurableBookService.ValidateBook
    <MessageContract(WrapperName:="ValidateBook.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ValidateBook.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
