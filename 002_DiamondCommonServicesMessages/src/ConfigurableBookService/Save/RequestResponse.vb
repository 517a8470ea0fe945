' Wraps the save request and response bodies in message contracts whose wrapper elements are named
' Save.Request and Save.Response.
Imports System.ServiceModel

Namespace ConfigurableBookService.Save
    <MessageContract(WrapperName:="Save.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="Save.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
