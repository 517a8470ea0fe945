' Wraps the ChangePassword request and response data in WCF message contracts with wrapper names
' ChangePassword.Request and ChangePassword.Response.
Imports System.ServiceModel

Namespace ThirdPartyService.SambaSafety.ADRConnect.ChangePassword

    <MessageContract(WrapperName:="ChangePassword.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ChangePassword.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
