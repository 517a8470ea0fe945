' Wraps the save-new request and response bodies in message contracts whose wrappers are named
' SaveNew.Request and SaveNew.Response.
Imports System.ServiceModel

Namespace ConfigurableBookService.SaveNew
    <MessageContract(WrapperName:="SaveNew.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveNew.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
