' Wraps the Import operation's request and response bodies in message contracts whose wrappers are
' named Import.Request and Import.Response.
Imports System.ServiceModel

Namespace ContactManagementService.Import
    <MessageContract(WrapperName:="Import.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="Import.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
