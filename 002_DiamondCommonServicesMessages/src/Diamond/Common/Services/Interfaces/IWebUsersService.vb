' Declares the WCF contract for web user operations: updating a web user and looking one up by
' login or by email. Each of the three operations is offered both as a synchronous call and as a
' Begin/End asynchronous pair. Both forms share the same Request and Response messages from the
' WebUsersService namespace.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.WebUsersService

Namespace Global.Diamond.Common.Services.Interfaces
    <ServiceContract(), ServiceModel.DataContractFormat()>
    Public Interface IWebUsersService
        Inherits IServiceBaseWithIDisposable

#Region "UpdateWebUser Operation"

        <OperationContract()>
        Function UpdateWebUser(ByVal request As UpdateWebUser.Request) As UpdateWebUser.Response

        ''' <summary>
        ''' The Begin call returns at once. The Response is only available by passing its
        ''' IAsyncResult to EndUpdateWebUser.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateWebUser(ByVal request As UpdateWebUser.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndUpdateWebUser(ByVal e As IAsyncResult) As UpdateWebUser.Response
#End Region

#Region "GetWebUserFromLogin Operation"

        ''' <summary>
        ''' The login and email lookups are separate operations, each with its own Request type,
        ''' rather than one call with a choice of key.
        ''' </summary>
        <OperationContract()>
        Function GetWebUserFromLogin(ByVal request As GetWebUserFromLogin.Request) As GetWebUserFromLogin.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetWebUserFromLogin(ByVal request As GetWebUserFromLogin.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetWebUserFromLogin(ByVal e As IAsyncResult) As GetWebUserFromLogin.Response
#End Region

#Region "GetWebUserFromEmail Operation"

        <OperationContract()>
        Function GetWebUserFromEmail(ByVal request As GetWebUserFromEmail.Request) As GetWebUserFromEmail.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetWebUserFromEmail(ByVal request As GetWebUserFromEmail.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetWebUserFromEmail(ByVal e As IAsyncResult) As GetWebUserFromEmail.Response
#End Region

    End Interface
End Namespace
