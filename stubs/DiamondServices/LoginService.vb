' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): the sign-on operations that hand out security tokens.
Imports System.ServiceModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.LoginService

Public Class LoginService
    Implements ILoginService, ILoginServiceHost

    ''' <summary>A token for the domain user; a blank login name gets none.</summary>
    Public Function GetDiamTokenForDomainUsername(ByVal request As GetDiamTokenForDomainUsername.Request) As GetDiamTokenForDomainUsername.Response Implements ILoginService.GetDiamTokenForDomainUsername, ILoginServiceHost.GetDiamTokenForDomainUsername
        Dim response As New GetDiamTokenForDomainUsername.Response
        With request.RequestData
            If String.IsNullOrWhiteSpace(.LoginName) Then
                response.DiamondValidation.AddError("No login name was given.")
            Else
                response.ResponseData.diamondSecurityToken = UserDirectory.CreateToken(UserDirectory.GetUsersId(.LoginDomain, .LoginName), .BusinessInterfaceSourceId)
            End If
        End With
        Return response
    End Function

    ''' <summary>A token for the user; a blank name or password is refused as invalid credentials.</summary>
    Public Function GetDiamTokenForUsernamePassword(ByVal request As GetDiamTokenForUsernamePassword.Request) As GetDiamTokenForUsernamePassword.Response Implements ILoginService.GetDiamTokenForUsernamePassword, ILoginServiceHost.GetDiamTokenForUsernamePassword
        Dim response As New GetDiamTokenForUsernamePassword.Response
        With request.RequestData
            If String.IsNullOrWhiteSpace(.LoginName) OrElse String.IsNullOrEmpty(.Password) Then
                response.DiamondValidation.AddError("Invalid login name or password.")
            Else
                response.ResponseData.DiamondSecurityToken = UserDirectory.CreateToken(UserDirectory.GetUsersId(Nothing, .LoginName), .BusinessInterfaceSourceId)
            End If
        End With
        Return response
    End Function

    ''' <summary>
    ''' A token for the user that the third party's credentials name: the value that follows the
    ''' name "LoginName" in the name/value list, qualified by the network origin.
    ''' </summary>
    Public Function GetDiamTokenForThirdPartyToken(ByVal request As GetDiamTokenForThirdPartyToken.Request) As GetDiamTokenForThirdPartyToken.Response Implements ILoginService.GetDiamTokenForThirdPartyToken, ILoginServiceHost.GetDiamTokenForThirdPartyToken
        Dim response As New GetDiamTokenForThirdPartyToken.Response
        With request.RequestData
            Dim pairs As String() = If(.TokenArray, New String() {})
            Dim loginName As String = Nothing
            For i As Integer = 0 To pairs.Length - 2 Step 2
                If String.Equals(pairs(i), "LoginName", StringComparison.OrdinalIgnoreCase) Then loginName = pairs(i + 1)
            Next
            If String.IsNullOrWhiteSpace(loginName) Then
                response.DiamondValidation.AddError("The third-party credentials name no user.")
            Else
                response.ResponseData.diamondSecurityToken = UserDirectory.CreateToken(UserDirectory.GetUsersId(.NetworkOrigin, loginName), .BusinessInterfaceSourceId)
            End If
        End With
        Return response
    End Function

    ' The contract's other members: this stand-in does not answer them.
    Private Function BeginGetDiamTokenForDomainUsername(ByVal request As GetDiamTokenForDomainUsername.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ILoginService.BeginGetDiamTokenForDomainUsername
        Throw New NotImplementedException()
    End Function
    Private Function EndGetDiamTokenForDomainUsername(ByVal e As IAsyncResult) As GetDiamTokenForDomainUsername.Response Implements ILoginService.EndGetDiamTokenForDomainUsername
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetDiamTokenForUsernamePassword(ByVal request As GetDiamTokenForUsernamePassword.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ILoginService.BeginGetDiamTokenForUsernamePassword
        Throw New NotImplementedException()
    End Function
    Private Function EndGetDiamTokenForUsernamePassword(ByVal e As IAsyncResult) As GetDiamTokenForUsernamePassword.Response Implements ILoginService.EndGetDiamTokenForUsernamePassword
        Throw New NotImplementedException()
    End Function
    Private Function GetDiamTokenForUsersId(ByVal request As GetDiamTokenForUsersId.Request) As GetDiamTokenForUsersId.Response Implements ILoginService.GetDiamTokenForUsersId
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetDiamTokenForThirdPartyToken(ByVal request As GetDiamTokenForThirdPartyToken.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ILoginService.BeginGetDiamTokenForThirdPartyToken
        Throw New NotImplementedException()
    End Function
    Private Function EndGetDiamTokenForThirdPartyToken(ByVal e As IAsyncResult) As GetDiamTokenForThirdPartyToken.Response Implements ILoginService.EndGetDiamTokenForThirdPartyToken
        Throw New NotImplementedException()
    End Function
    Private Function LoginGuestUser(ByVal request As LoginGuestUser.Request) As LoginGuestUser.Response Implements ILoginService.LoginGuestUser
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoginGuestUser(ByVal request As LoginGuestUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ILoginService.BeginLoginGuestUser
        Throw New NotImplementedException()
    End Function
    Private Function EndLoginGuestUser(ByVal e As IAsyncResult) As LoginGuestUser.Response Implements ILoginService.EndLoginGuestUser
        Throw New NotImplementedException()
    End Function
    Private Function GetEncryptedUsernameToken(ByVal request As GetEncryptedUsernameToken.Request) As GetEncryptedUsernameToken.Response Implements ILoginService.GetEncryptedUsernameToken
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetEncryptedUsernameToken(ByVal request As GetEncryptedUsernameToken.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ILoginService.BeginGetEncryptedUsernameToken
        Throw New NotImplementedException()
    End Function
    Private Function EndGetEncryptedUsernameToken(ByVal e As IAsyncResult) As GetEncryptedUsernameToken.Response Implements ILoginService.EndGetEncryptedUsernameToken
        Throw New NotImplementedException()
    End Function
    Private Function AuthenticateWithEncryptedToken(ByVal request As AuthenticateWithEncryptedToken.Request) As AuthenticateWithEncryptedToken.Response Implements ILoginService.AuthenticateWithEncryptedToken
        Throw New NotImplementedException()
    End Function
    Private Function BeginAuthenticateWithEncryptedToken(ByVal request As AuthenticateWithEncryptedToken.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ILoginService.BeginAuthenticateWithEncryptedToken
        Throw New NotImplementedException()
    End Function
    Private Function EndAuthenticateWithEncryptedToken(ByVal e As IAsyncResult) As AuthenticateWithEncryptedToken.Response Implements ILoginService.EndAuthenticateWithEncryptedToken
        Throw New NotImplementedException()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class

''' <summary>
''' The wire name of the real contract, with the operations this stand-in implements: the loopback
''' host serves this one, as Mono's ServiceHost overflows its stack on the real contract.
''' </summary>
<ServiceContract(Name:="ILoginService")>
Public Interface ILoginServiceHost
    <OperationContract()> Function GetDiamTokenForDomainUsername(ByVal request As Global.Diamond.Common.Services.Messages.LoginService.GetDiamTokenForDomainUsername.Request) As Global.Diamond.Common.Services.Messages.LoginService.GetDiamTokenForDomainUsername.Response
    <OperationContract()> Function GetDiamTokenForUsernamePassword(ByVal request As Global.Diamond.Common.Services.Messages.LoginService.GetDiamTokenForUsernamePassword.Request) As Global.Diamond.Common.Services.Messages.LoginService.GetDiamTokenForUsernamePassword.Response
    <OperationContract()> Function GetDiamTokenForThirdPartyToken(ByVal request As Global.Diamond.Common.Services.Messages.LoginService.GetDiamTokenForThirdPartyToken.Request) As Global.Diamond.Common.Services.Messages.LoginService.GetDiamTokenForThirdPartyToken.Response
End Interface
