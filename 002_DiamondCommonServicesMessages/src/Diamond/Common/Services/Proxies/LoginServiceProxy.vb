Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.Reflection
Imports Diamond.Common.Services.Messages.LoginService
Imports Diamond.Common.Services.Interfaces

Namespace Global.Diamond.Common.Services.Proxies

    ''' <summary>
    ''' Client-side implementation of ILoginService, the token requests that ProxyUtility and the
    ''' message inspector make. Every operation hands its request to Execute from ProxyBase with the
    ''' operation's name; the Begin/End pairs throw NotImplementedException, as in the other proxies.
    ''' </summary>
    Public Class LoginServiceProxy
        Inherits ProxyBase
        Implements ILoginService

        ''' <summary>
        ''' Nothing here opens a channel itself. The fixed service name, assembly name and type
        ''' name, the operation name and an empty type array all go unchanged to
        ''' GetBusinessObjectInternal, with ILoginService as the type argument. The three strings
        ''' are literals, so a renamed service or type has to be changed here by hand.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(methodName As String) As Object
            Return GetBusinessObjectInternal(Of ILoginService)("LoginService", "Diamond.Services", "Diamond.Services.LoginService", methodName, New Type() {})
        End Function

        Public Function GetDiamTokenForDomainUsername(request As GetDiamTokenForDomainUsername.Request) As GetDiamTokenForDomainUsername.Response Implements ILoginService.GetDiamTokenForDomainUsername
            ' The operation name is read from this method's name at run time. Renaming the method
            ' still compiles through its Implements clause, but Execute then gets a different
            ' operation name. The same holds for every synchronous operation below.
            Return Execute(Of GetDiamTokenForDomainUsername.Request, GetDiamTokenForDomainUsername.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' This method is hidden from IntelliSense but stays public and can still be called through
        ''' the class or through the interface. It completes the interface's Begin/End pair.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetDiamTokenForDomainUsername(ByVal request As GetDiamTokenForDomainUsername.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ILoginService.BeginGetDiamTokenForDomainUsername
            ' The exception is thrown before any request is sent. An asynchronous caller therefore
            ' fails at the Begin call and never reaches End or its callback.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetDiamTokenForDomainUsername(ByVal e As IAsyncResult) As GetDiamTokenForDomainUsername.Response Implements ILoginService.EndGetDiamTokenForDomainUsername
            ' This method throws whatever IAsyncResult is passed, including Nothing.
            Throw New NotImplementedException()
        End Function

        Public Function GetDiamTokenForUsernamePassword(request As GetDiamTokenForUsernamePassword.Request) As GetDiamTokenForUsernamePassword.Response Implements ILoginService.GetDiamTokenForUsernamePassword
            ' The request is handed to Execute untouched. No null check happens here, so a Nothing
            ' request goes straight on to Execute.
            Return Execute(Of GetDiamTokenForUsernamePassword.Request, GetDiamTokenForUsernamePassword.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetDiamTokenForUsernamePassword(ByVal request As GetDiamTokenForUsernamePassword.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ILoginService.BeginGetDiamTokenForUsernamePassword
            ' The exception is thrown synchronously, so callers get NotImplementedException
            ' directly rather than through an IAsyncResult.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetDiamTokenForUsernamePassword(ByVal e As IAsyncResult) As GetDiamTokenForUsernamePassword.Response Implements ILoginService.EndGetDiamTokenForUsernamePassword
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Unlike its neighbours, this operation has no Begin/End methods in this class, so through
        ''' this proxy it can only be called synchronously.
        ''' </summary>
        Public Function GetDiamTokenForUsersId(request As GetDiamTokenForUsersId.Request) As GetDiamTokenForUsersId.Response Implements ILoginService.GetDiamTokenForUsersId
            Return Execute(Of GetDiamTokenForUsersId.Request, GetDiamTokenForUsersId.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function GetDiamTokenForThirdPartyToken(request As GetDiamTokenForThirdPartyToken.Request) As GetDiamTokenForThirdPartyToken.Response Implements ILoginService.GetDiamTokenForThirdPartyToken
            Return Execute(Of GetDiamTokenForThirdPartyToken.Request, GetDiamTokenForThirdPartyToken.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetDiamTokenForThirdPartyToken(ByVal request As GetDiamTokenForThirdPartyToken.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ILoginService.BeginGetDiamTokenForThirdPartyToken
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetDiamTokenForThirdPartyToken(ByVal e As IAsyncResult) As GetDiamTokenForThirdPartyToken.Response Implements ILoginService.EndGetDiamTokenForThirdPartyToken
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The guest login takes the same Execute path as the token operations, and nothing in this
        ''' method treats it differently.
        ''' </summary>
        Public Function LoginGuestUser(request As LoginGuestUser.Request) As LoginGuestUser.Response Implements ILoginService.LoginGuestUser
            Return Execute(Of LoginGuestUser.Request, LoginGuestUser.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoginGuestUser(ByVal request As LoginGuestUser.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ILoginService.BeginLoginGuestUser
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoginGuestUser(ByVal e As IAsyncResult) As LoginGuestUser.Response Implements ILoginService.EndLoginGuestUser
            Throw New NotImplementedException()
        End Function

        Public Function GetEncryptedUsernameToken(request As GetEncryptedUsernameToken.Request) As GetEncryptedUsernameToken.Response Implements ILoginService.GetEncryptedUsernameToken
            ' This method does no encryption or decryption of its own. The response from Execute
            ' is returned as received.
            Return Execute(Of GetEncryptedUsernameToken.Request, GetEncryptedUsernameToken.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetEncryptedUsernameToken(ByVal request As GetEncryptedUsernameToken.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ILoginService.BeginGetEncryptedUsernameToken
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetEncryptedUsernameToken(ByVal e As IAsyncResult) As GetEncryptedUsernameToken.Response Implements ILoginService.EndGetEncryptedUsernameToken
            Throw New NotImplementedException()
        End Function

        Public Function AuthenticateWithEncryptedToken(request As AuthenticateWithEncryptedToken.Request) As AuthenticateWithEncryptedToken.Response Implements ILoginService.AuthenticateWithEncryptedToken
            ' Execute receives "AuthenticateWithEncryptedToken" as the operation name, which has
            ' to match the service operation character for character.
            Return Execute(Of AuthenticateWithEncryptedToken.Request, AuthenticateWithEncryptedToken.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginAuthenticateWithEncryptedToken(ByVal request As AuthenticateWithEncryptedToken.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ILoginService.BeginAuthenticateWithEncryptedToken
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndAuthenticateWithEncryptedToken(ByVal e As IAsyncResult) As AuthenticateWithEncryptedToken.Response Implements ILoginService.EndAuthenticateWithEncryptedToken
            ' All six End methods in this class throw, just as their Begin methods do, so only the
            ' synchronous methods reach the service.
            Throw New NotImplementedException()
        End Function

    End Class

End Namespace
