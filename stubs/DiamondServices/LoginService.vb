' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): the sign-on operations that hand out security tokens.
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.LoginService

Public Class LoginService
    Implements IDisposable, ILoginServiceHost

    ''' <summary>A token for the domain user; a blank login name gets none.</summary>
    Public Function GetDiamTokenForDomainUsername(ByVal request As GetDiamTokenForDomainUsername.Request) As GetDiamTokenForDomainUsername.Response Implements ILoginServiceHost.GetDiamTokenForDomainUsername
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
    Public Function GetDiamTokenForUsernamePassword(ByVal request As GetDiamTokenForUsernamePassword.Request) As GetDiamTokenForUsernamePassword.Response Implements ILoginServiceHost.GetDiamTokenForUsernamePassword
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
    Public Function GetDiamTokenForThirdPartyToken(ByVal request As GetDiamTokenForThirdPartyToken.Request) As GetDiamTokenForThirdPartyToken.Response Implements ILoginServiceHost.GetDiamTokenForThirdPartyToken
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

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class

''' <summary>The wire name of the real contract, with the operations this stand-in implements.</summary>
<ServiceContract(Name:="ILoginService")>
Public Interface ILoginServiceHost
    <OperationContract()> Function GetDiamTokenForDomainUsername(ByVal request As Global.Diamond.Common.Services.Messages.LoginService.GetDiamTokenForDomainUsername.Request) As Global.Diamond.Common.Services.Messages.LoginService.GetDiamTokenForDomainUsername.Response
    <OperationContract()> Function GetDiamTokenForUsernamePassword(ByVal request As Global.Diamond.Common.Services.Messages.LoginService.GetDiamTokenForUsernamePassword.Request) As Global.Diamond.Common.Services.Messages.LoginService.GetDiamTokenForUsernamePassword.Response
    <OperationContract()> Function GetDiamTokenForThirdPartyToken(ByVal request As Global.Diamond.Common.Services.Messages.LoginService.GetDiamTokenForThirdPartyToken.Request) As Global.Diamond.Common.Services.Messages.LoginService.GetDiamTokenForThirdPartyToken.Response
End Interface
