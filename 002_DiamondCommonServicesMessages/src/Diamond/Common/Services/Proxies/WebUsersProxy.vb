' Client proxy for the web-user contract: updating a web user and looking one up by email or by
' login. Each synchronous method passes its request and its own name to the inherited Execute.
' Execute obtains a channel or in-process object, attaches the shared security tokens to the
' request and invokes the same-named method by reflection. The hidden Begin/End members throw when
' called.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.WebUsersService

Namespace Global.Diamond.Common.Services.Proxies
    Public Class WebUsersProxy
        Inherits ProxyBase
        Implements IWebUsersService

#Region " Constructors "

#End Region

#Region " Business Object "

        Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
            ' Execute calls this for every request. With WCF, each call creates a new channel from
            ' the factory cached under "WebUsersService", and Execute closes it after the call.
            ' Without WCF, a new Diamond.Services.WebUsersService is created each time.
            Return MyBase.GetBusinessObjectInternal(Of IWebUsersService)("WebUsersService", "Diamond.Services", "Diamond.Services.WebUsersService", methodName)
        End Function

#End Region

#Region "  UpdateWebUser "
        Public Function UpdateWebUser(ByVal request As UpdateWebUser.Request) As UpdateWebUser.Response Implements IWebUsersService.UpdateWebUser
            ' If neither the request nor the shared provider holds a security token yet, Execute
            ' asks ProxyUtility.CreateDiamondSecurityToken to build one from this request before
            ' the call.
            Return Me.Execute(Of UpdateWebUser.Request, UpdateWebUser.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden from IntelliSense by EditorBrowsableState.Never. Only UpdateWebUser goes through
        ''' Execute.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginUpdateWebUser(ByVal request As UpdateWebUser.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IWebUsersService.BeginUpdateWebUser
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndUpdateWebUser(ByVal e As System.IAsyncResult) As UpdateWebUser.Response Implements IWebUsersService.EndUpdateWebUser
            Throw New NotImplementedException()
        End Function

#End Region

#Region "  GetWebUserFromEmail "
        Public Function GetWebUserFromEmail(ByVal request As GetWebUserFromEmail.Request) As GetWebUserFromEmail.Response Implements IWebUsersService.GetWebUserFromEmail
            ' Execute tries to sign the shared token into a trusted token whenever none exists. It
            ' skips this only for a method named GetDiamTokenForUsernamePassword, so signing is
            ' attempted for this lookup too.
            Return Me.Execute(Of GetWebUserFromEmail.Request, GetWebUserFromEmail.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetWebUserFromEmail(ByVal request As GetWebUserFromEmail.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IWebUsersService.BeginGetWebUserFromEmail
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetWebUserFromEmail(ByVal e As System.IAsyncResult) As GetWebUserFromEmail.Response Implements IWebUsersService.EndGetWebUserFromEmail
            Throw New NotImplementedException()
        End Function
#End Region

#Region "  GetWebUserFromLogin "
        Public Function GetWebUserFromLogin(ByVal request As GetWebUserFromLogin.Request) As GetWebUserFromLogin.Response Implements IWebUsersService.GetWebUserFromLogin
            ' If the call fails, Execute ends the channel through CloseOrAbort and passes the
            ' exception to the exception policy. The policy decides whether Execute rethrows it
            ' wrapped or returns whatever result holds, normally Nothing.
            Return Me.Execute(Of GetWebUserFromLogin.Request, GetWebUserFromLogin.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetWebUserFromLogin(ByVal request As GetWebUserFromLogin.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IWebUsersService.BeginGetWebUserFromLogin
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetWebUserFromLogin(ByVal e As System.IAsyncResult) As GetWebUserFromLogin.Response Implements IWebUsersService.EndGetWebUserFromLogin
            Throw New NotImplementedException()
        End Function
#End Region

    End Class
End Namespace
