' Binds the XYZ request and response payloads to message contracts named XYZ.Request and
' XYZ.Response.
Imports System.ServiceModel

Namespace ClaimsService.XYZ

    <MessageContract(WrapperName:="XYZ.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="XYZ.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
