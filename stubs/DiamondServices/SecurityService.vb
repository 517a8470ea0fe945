' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): the user look-up.
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.SecurityService
Imports Diamond.Common.Utility

''' <summary>
''' Answers only the synchronous user look-up. GetUserById creates its response before the
''' authorization check, because the check writes into that response's validation object, and on
''' refusal the response goes back with only what the check recorded. When the directory has no
''' login for the id, the response carries an error naming the id and no user. Otherwise the login
''' is split at its first backslash, so OFFICE\clerk gives LoginDomain OFFICE and LoginName clerk.
''' Every other contract member, including the Begin and End pair for GetUserById, throws
''' NotImplementedException, and Dispose does nothing.
''' </summary>
Public Class SecurityService
    Implements ISecurityService

    ''' <summary>
    ''' The user the id was handed out to. A call that came over WCF must carry a token the host
    ''' accepted; without one it is refused with the message inspector's error.
    ''' </summary>
    Public Function GetUserById(ByVal request As GetUserById.Request) As GetUserById.Response Implements ISecurityService.GetUserById
        Dim response As New GetUserById.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response

        Dim login As String = UserDirectory.GetLogin(request.RequestData.UsersId)
        If login Is Nothing Then
            response.DiamondValidation.AddError("User " & request.RequestData.UsersId & " was not found.")
        Else
            Dim slash As Integer = login.IndexOf("\"c)
            response.ResponseData.User = New User With {.UsersId = request.RequestData.UsersId, .LoginDomain = login.Substring(0, slash), .LoginName = login.Substring(slash + 1)}
        End If
        Return response
    End Function

    ' The contract's other members: this stand-in does not answer them.
    Private Function GetSignedOnUser(ByVal request As GetSignedOnUser.Request) As GetSignedOnUser.Response Implements ISecurityService.GetSignedOnUser
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetSignedOnUser(ByVal request As GetSignedOnUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetSignedOnUser
        Throw New NotImplementedException()
    End Function
    Private Function EndGetSignedOnUser(ByVal e As IAsyncResult) As GetSignedOnUser.Response Implements ISecurityService.EndGetSignedOnUser
        Throw New NotImplementedException()
    End Function
    Private Function GetUser(ByVal request As GetUser.Request) As GetUser.Response Implements ISecurityService.GetUser
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetUser(ByVal request As GetUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetUser
        Throw New NotImplementedException()
    End Function
    Private Function EndGetUser(ByVal e As IAsyncResult) As GetUser.Response Implements ISecurityService.EndGetUser
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetUserById(ByVal request As GetUserById.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetUserById
        Throw New NotImplementedException()
    End Function
    Private Function EndGetUserById(ByVal e As IAsyncResult) As GetUserById.Response Implements ISecurityService.EndGetUserById
        Throw New NotImplementedException()
    End Function
    Private Function GetSignedOnUserId(ByVal request As GetSignedOnUserId.Request) As GetSignedOnUserId.Response Implements ISecurityService.GetSignedOnUserId
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetSignedOnUserId(ByVal request As GetSignedOnUserId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetSignedOnUserId
        Throw New NotImplementedException()
    End Function
    Private Function EndGetSignedOnUserId(ByVal e As IAsyncResult) As GetSignedOnUserId.Response Implements ISecurityService.EndGetSignedOnUserId
        Throw New NotImplementedException()
    End Function
    Private Function GetUserAgency(ByVal request As GetUserAgency.Request) As GetUserAgency.Response Implements ISecurityService.GetUserAgency
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetUserAgency(ByVal request As GetUserAgency.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetUserAgency
        Throw New NotImplementedException()
    End Function
    Private Function EndGetUserAgency(ByVal e As IAsyncResult) As GetUserAgency.Response Implements ISecurityService.EndGetUserAgency
        Throw New NotImplementedException()
    End Function
    Private Function CanAgencyUserViewPolicy(ByVal request As CanAgencyUserViewPolicy.Request) As CanAgencyUserViewPolicy.Response Implements ISecurityService.CanAgencyUserViewPolicy
        Throw New NotImplementedException()
    End Function
    Private Function BeginCanAgencyUserViewPolicy(ByVal request As CanAgencyUserViewPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginCanAgencyUserViewPolicy
        Throw New NotImplementedException()
    End Function
    Private Function EndCanAgencyUserViewPolicy(ByVal e As IAsyncResult) As CanAgencyUserViewPolicy.Response Implements ISecurityService.EndCanAgencyUserViewPolicy
        Throw New NotImplementedException()
    End Function
    Private Function CanViewAgency(ByVal request As CanViewAgency.Request) As CanViewAgency.Response Implements ISecurityService.CanViewAgency
        Throw New NotImplementedException()
    End Function
    Private Function BeginCanViewAgency(ByVal request As CanViewAgency.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginCanViewAgency
        Throw New NotImplementedException()
    End Function
    Private Function EndCanViewAgency(ByVal e As IAsyncResult) As CanViewAgency.Response Implements ISecurityService.EndCanViewAgency
        Throw New NotImplementedException()
    End Function
    Private Function CanViewAgencyGroup(ByVal request As CanViewAgencyGroup.Request) As CanViewAgencyGroup.Response Implements ISecurityService.CanViewAgencyGroup
        Throw New NotImplementedException()
    End Function
    Private Function BeginCanViewAgencyGroup(ByVal request As CanViewAgencyGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginCanViewAgencyGroup
        Throw New NotImplementedException()
    End Function
    Private Function EndCanViewAgencyGroup(ByVal e As IAsyncResult) As CanViewAgencyGroup.Response Implements ISecurityService.EndCanViewAgencyGroup
        Throw New NotImplementedException()
    End Function
    Private Function CanViewClient(ByVal request As CanViewClient.Request) As CanViewClient.Response Implements ISecurityService.CanViewClient
        Throw New NotImplementedException()
    End Function
    Private Function BeginCanViewClient(ByVal request As CanViewClient.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginCanViewClient
        Throw New NotImplementedException()
    End Function
    Private Function EndCanViewClient(ByVal e As IAsyncResult) As CanViewClient.Response Implements ISecurityService.EndCanViewClient
        Throw New NotImplementedException()
    End Function
    Private Function GetUserId(ByVal request As GetUserId.Request) As GetUserId.Response Implements ISecurityService.GetUserId
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetUserId(ByVal request As GetUserId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetUserId
        Throw New NotImplementedException()
    End Function
    Private Function EndGetUserId(ByVal e As IAsyncResult) As GetUserId.Response Implements ISecurityService.EndGetUserId
        Throw New NotImplementedException()
    End Function
    Private Function IsRalrolorUser(ByVal request As IsRalrolorUser.Request) As IsRalrolorUser.Response Implements ISecurityService.IsRalrolorUser
        Throw New NotImplementedException()
    End Function
    Private Function BeginIsRalrolorUser(ByVal request As IsRalrolorUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginIsRalrolorUser
        Throw New NotImplementedException()
    End Function
    Private Function EndIsRalrolorUser(ByVal e As IAsyncResult) As IsRalrolorUser.Response Implements ISecurityService.EndIsRalrolorUser
        Throw New NotImplementedException()
    End Function
    Private Function IsValidDiamondLogin(ByVal request As IsValidDiamondLogin.Request) As IsValidDiamondLogin.Response Implements ISecurityService.IsValidDiamondLogin
        Throw New NotImplementedException()
    End Function
    Private Function BeginIsValidDiamondLogin(ByVal request As IsValidDiamondLogin.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginIsValidDiamondLogin
        Throw New NotImplementedException()
    End Function
    Private Function EndIsValidDiamondLogin(ByVal e As IAsyncResult) As IsValidDiamondLogin.Response Implements ISecurityService.EndIsValidDiamondLogin
        Throw New NotImplementedException()
    End Function
    Private Function IsValidLogin(ByVal request As IsValidLogin.Request) As IsValidLogin.Response Implements ISecurityService.IsValidLogin
        Throw New NotImplementedException()
    End Function
    Private Function BeginIsValidLogin(ByVal request As IsValidLogin.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginIsValidLogin
        Throw New NotImplementedException()
    End Function
    Private Function EndIsValidLogin(ByVal e As IAsyncResult) As IsValidLogin.Response Implements ISecurityService.EndIsValidLogin
        Throw New NotImplementedException()
    End Function
    Private Function DoesLoginAndDomainExist(ByVal request As DoesLoginAndDomainExist.Request) As DoesLoginAndDomainExist.Response Implements ISecurityService.DoesLoginAndDomainExist
        Throw New NotImplementedException()
    End Function
    Private Function BeginDoesLoginAndDomainExist(ByVal request As DoesLoginAndDomainExist.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginDoesLoginAndDomainExist
        Throw New NotImplementedException()
    End Function
    Private Function EndDoesLoginAndDomainExist(ByVal e As IAsyncResult) As DoesLoginAndDomainExist.Response Implements ISecurityService.EndDoesLoginAndDomainExist
        Throw New NotImplementedException()
    End Function
    Private Function SignedOnUserLogin(ByVal request As SignedOnUserLogin.Request) As SignedOnUserLogin.Response Implements ISecurityService.SignedOnUserLogin
        Throw New NotImplementedException()
    End Function
    Private Function BeginSignedOnUserLogin(ByVal request As SignedOnUserLogin.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginSignedOnUserLogin
        Throw New NotImplementedException()
    End Function
    Private Function EndSignedOnUserLogin(ByVal e As IAsyncResult) As SignedOnUserLogin.Response Implements ISecurityService.EndSignedOnUserLogin
        Throw New NotImplementedException()
    End Function
    Private Function ValidUser(ByVal request As ValidUser.Request) As ValidUser.Response Implements ISecurityService.ValidUser
        Throw New NotImplementedException()
    End Function
    Private Function BeginValidUser(ByVal request As ValidUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginValidUser
        Throw New NotImplementedException()
    End Function
    Private Function EndValidUser(ByVal e As IAsyncResult) As ValidUser.Response Implements ISecurityService.EndValidUser
        Throw New NotImplementedException()
    End Function
    Private Function IsSupervisor(ByVal request As IsSupervisor.Request) As IsSupervisor.Response Implements ISecurityService.IsSupervisor
        Throw New NotImplementedException()
    End Function
    Private Function BeginIsSupervisor(ByVal request As IsSupervisor.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginIsSupervisor
        Throw New NotImplementedException()
    End Function
    Private Function EndIsSupervisor(ByVal e As IAsyncResult) As IsSupervisor.Response Implements ISecurityService.EndIsSupervisor
        Throw New NotImplementedException()
    End Function
    Private Function GetUserLogon(ByVal request As GetUserLogon.Request) As GetUserLogon.Response Implements ISecurityService.GetUserLogon
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetUserLogon(ByVal request As GetUserLogon.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetUserLogon
        Throw New NotImplementedException()
    End Function
    Private Function EndGetUserLogon(ByVal e As IAsyncResult) As GetUserLogon.Response Implements ISecurityService.EndGetUserLogon
        Throw New NotImplementedException()
    End Function
    Private Function GetViewableAgencies(ByVal request As GetViewableAgencies.Request) As GetViewableAgencies.Response Implements ISecurityService.GetViewableAgencies
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetViewableAgencies(ByVal request As GetViewableAgencies.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetViewableAgencies
        Throw New NotImplementedException()
    End Function
    Private Function EndGetViewableAgencies(ByVal e As IAsyncResult) As GetViewableAgencies.Response Implements ISecurityService.EndGetViewableAgencies
        Throw New NotImplementedException()
    End Function
    Private Function GetViewableCompanies(ByVal request As GetViewableCompanies.Request) As GetViewableCompanies.Response Implements ISecurityService.GetViewableCompanies
        Throw New NotImplementedException()
    End Function
    Private Function GetViewableUsers(ByVal request As GetViewableUsers.Request) As GetViewableUsers.Response Implements ISecurityService.GetViewableUsers
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetViewableUsers(ByVal request As GetViewableUsers.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetViewableUsers
        Throw New NotImplementedException()
    End Function
    Private Function EndGetViewableUsers(ByVal e As IAsyncResult) As GetViewableUsers.Response Implements ISecurityService.EndGetViewableUsers
        Throw New NotImplementedException()
    End Function
    Private Function UserHasAuthority(ByVal request As UserHasAuthority.Request) As UserHasAuthority.Response Implements ISecurityService.UserHasAuthority
        Throw New NotImplementedException()
    End Function
    Private Function BeginUserHasAuthority(ByVal request As UserHasAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginUserHasAuthority
        Throw New NotImplementedException()
    End Function
    Private Function EndUserHasAuthority(ByVal e As IAsyncResult) As UserHasAuthority.Response Implements ISecurityService.EndUserHasAuthority
        Throw New NotImplementedException()
    End Function
    Private Function UserHasAuthorityById(ByVal request As UserHasAuthorityById.Request) As UserHasAuthorityById.Response Implements ISecurityService.UserHasAuthorityById
        Throw New NotImplementedException()
    End Function
    Private Function BeginUserHasAuthorityById(ByVal request As UserHasAuthorityById.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginUserHasAuthorityById
        Throw New NotImplementedException()
    End Function
    Private Function EndUserHasAuthorityById(ByVal e As IAsyncResult) As UserHasAuthorityById.Response Implements ISecurityService.EndUserHasAuthorityById
        Throw New NotImplementedException()
    End Function
    Private Function UpdateUserIsLocked(ByVal request As UpdateUserIsLocked.Request) As UpdateUserIsLocked.Response Implements ISecurityService.UpdateUserIsLocked
        Throw New NotImplementedException()
    End Function
    Private Function BeginUpdateUserIsLocked(ByVal request As UpdateUserIsLocked.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginUpdateUserIsLocked
        Throw New NotImplementedException()
    End Function
    Private Function EndUpdateUserIsLocked(ByVal e As IAsyncResult) As UpdateUserIsLocked.Response Implements ISecurityService.EndUpdateUserIsLocked
        Throw New NotImplementedException()
    End Function
    Private Function DecryptTaxNumber(ByVal request As DecryptTaxNumber.Request) As DecryptTaxNumber.Response Implements ISecurityService.DecryptTaxNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginDecryptTaxNumber(ByVal request As DecryptTaxNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginDecryptTaxNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndDecryptTaxNumber(ByVal e As IAsyncResult) As DecryptTaxNumber.Response Implements ISecurityService.EndDecryptTaxNumber
        Throw New NotImplementedException()
    End Function
    Private Function DecryptLicenseNumber(ByVal request As DecryptLicenseNumber.Request) As DecryptLicenseNumber.Response Implements ISecurityService.DecryptLicenseNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginDecryptLicenseNumber(ByVal request As DecryptLicenseNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginDecryptLicenseNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndDecryptLicenseNumber(ByVal e As IAsyncResult) As DecryptLicenseNumber.Response Implements ISecurityService.EndDecryptLicenseNumber
        Throw New NotImplementedException()
    End Function
    Private Function DecryptCreditCardNumber(ByVal request As DecryptCreditCardNumber.Request) As DecryptCreditCardNumber.Response Implements ISecurityService.DecryptCreditCardNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginDecryptCreditCardNumber(ByVal request As DecryptCreditCardNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginDecryptCreditCardNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndDecryptCreditCardNumber(ByVal e As IAsyncResult) As DecryptCreditCardNumber.Response Implements ISecurityService.EndDecryptCreditCardNumber
        Throw New NotImplementedException()
    End Function
    Private Function DecryptEftAccountNumber(ByVal request As DecryptEftAccountNumber.Request) As DecryptEftAccountNumber.Response Implements ISecurityService.DecryptEftAccountNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginDecryptEftAccountNumber(ByVal request As DecryptEftAccountNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginDecryptEftAccountNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndDecryptEftAccountNumber(ByVal e As IAsyncResult) As DecryptEftAccountNumber.Response Implements ISecurityService.EndDecryptEftAccountNumber
        Throw New NotImplementedException()
    End Function
    Private Function DecryptBankAccountNumber(ByVal request As DecryptBankAccountNumber.Request) As DecryptBankAccountNumber.Response Implements ISecurityService.DecryptBankAccountNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginDecryptBankAccountNumber(ByVal request As DecryptBankAccountNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginDecryptBankAccountNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndDecryptBankAccountNumber(ByVal e As IAsyncResult) As DecryptBankAccountNumber.Response Implements ISecurityService.EndDecryptBankAccountNumber
        Throw New NotImplementedException()
    End Function
    Private Function DecryptBankAccount(ByVal request As DecryptBankAccount.Request) As DecryptBankAccount.Response Implements ISecurityService.DecryptBankAccount
        Throw New NotImplementedException()
    End Function
    Private Function BeginDecryptBankAccount(ByVal request As DecryptBankAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginDecryptBankAccount
        Throw New NotImplementedException()
    End Function
    Private Function EndDecryptBankAccount(ByVal e As IAsyncResult) As DecryptBankAccount.Response Implements ISecurityService.EndDecryptBankAccount
        Throw New NotImplementedException()
    End Function
    Private Function DecryptMultipleItems(ByVal request As DecryptMultipleItems.Request) As DecryptMultipleItems.Response Implements ISecurityService.DecryptMultipleItems
        Throw New NotImplementedException()
    End Function
    Private Function BeginDecryptMultipleItems(ByVal request As DecryptMultipleItems.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginDecryptMultipleItems
        Throw New NotImplementedException()
    End Function
    Private Function EndDecryptMultipleItems(ByVal e As IAsyncResult) As DecryptMultipleItems.Response Implements ISecurityService.EndDecryptMultipleItems
        Throw New NotImplementedException()
    End Function
    Private Function Encrypt(ByVal request As Encrypt.Request) As Encrypt.Response Implements ISecurityService.Encrypt
        Throw New NotImplementedException()
    End Function
    Private Function BeginEncrypt(ByVal request As Encrypt.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginEncrypt
        Throw New NotImplementedException()
    End Function
    Private Function EndEncrypt(ByVal e As IAsyncResult) As Encrypt.Response Implements ISecurityService.EndEncrypt
        Throw New NotImplementedException()
    End Function
    Private Function EncryptMultipleItems(ByVal request As EncryptMultipleItems.Request) As EncryptMultipleItems.Response Implements ISecurityService.EncryptMultipleItems
        Throw New NotImplementedException()
    End Function
    Private Function BeginEncryptMultipleItems(ByVal request As EncryptMultipleItems.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginEncryptMultipleItems
        Throw New NotImplementedException()
    End Function
    Private Function EndEncryptMultipleItems(ByVal e As IAsyncResult) As EncryptMultipleItems.Response Implements ISecurityService.EndEncryptMultipleItems
        Throw New NotImplementedException()
    End Function
    Private Function CheckPasswordComplexity(ByVal request As CheckPasswordComplexity.Request) As CheckPasswordComplexity.Response Implements ISecurityService.CheckPasswordComplexity
        Throw New NotImplementedException()
    End Function
    Private Function BeginCheckPasswordComplexity(ByVal request As CheckPasswordComplexity.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginCheckPasswordComplexity
        Throw New NotImplementedException()
    End Function
    Private Function EndCheckPasswordComplexity(ByVal e As IAsyncResult) As CheckPasswordComplexity.Response Implements ISecurityService.EndCheckPasswordComplexity
        Throw New NotImplementedException()
    End Function
    Private Function ChangeUserPassword(ByVal request As ChangeUserPassword.Request) As ChangeUserPassword.Response Implements ISecurityService.ChangeUserPassword
        Throw New NotImplementedException()
    End Function
    Private Function BeginChangeUserPassword(ByVal request As ChangeUserPassword.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginChangeUserPassword
        Throw New NotImplementedException()
    End Function
    Private Function EndChangeUserPassword(ByVal e As IAsyncResult) As ChangeUserPassword.Response Implements ISecurityService.EndChangeUserPassword
        Throw New NotImplementedException()
    End Function
    Private Function LoadPasswordPolicy(ByVal request As LoadPasswordPolicy.Request) As LoadPasswordPolicy.Response Implements ISecurityService.LoadPasswordPolicy
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadPasswordPolicy(ByVal request As LoadPasswordPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginLoadPasswordPolicy
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadPasswordPolicy(ByVal e As IAsyncResult) As LoadPasswordPolicy.Response Implements ISecurityService.EndLoadPasswordPolicy
        Throw New NotImplementedException()
    End Function
    Private Function SavePasswordPolicy(ByVal request As SavePasswordPolicy.Request) As SavePasswordPolicy.Response Implements ISecurityService.SavePasswordPolicy
        Throw New NotImplementedException()
    End Function
    Private Function BeginSavePasswordPolicy(ByVal request As SavePasswordPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginSavePasswordPolicy
        Throw New NotImplementedException()
    End Function
    Private Function EndSavePasswordPolicy(ByVal e As IAsyncResult) As SavePasswordPolicy.Response Implements ISecurityService.EndSavePasswordPolicy
        Throw New NotImplementedException()
    End Function
    Private Function LoadUsersUserSecurityQuestionLinkForLoginName(ByVal request As LoadUsersUserSecurityQuestionLinkForLoginName.Request) As LoadUsersUserSecurityQuestionLinkForLoginName.Response Implements ISecurityService.LoadUsersUserSecurityQuestionLinkForLoginName
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadUsersUserSecurityQuestionLinkForLoginName(ByVal request As LoadUsersUserSecurityQuestionLinkForLoginName.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginLoadUsersUserSecurityQuestionLinkForLoginName
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadUsersUserSecurityQuestionLinkForLoginName(ByVal e As IAsyncResult) As LoadUsersUserSecurityQuestionLinkForLoginName.Response Implements ISecurityService.EndLoadUsersUserSecurityQuestionLinkForLoginName
        Throw New NotImplementedException()
    End Function
    Private Function VerifyAnswersUsersUserSecurityQuestionLinkForLoginName(ByVal request As VerifyAnswersUsersUserSecurityQuestionLinkForLoginName.Request) As VerifyAnswersUsersUserSecurityQuestionLinkForLoginName.Response Implements ISecurityService.VerifyAnswersUsersUserSecurityQuestionLinkForLoginName
        Throw New NotImplementedException()
    End Function
    Private Function BeginVerifyAnswersUsersUserSecurityQuestionLinkForLoginName(ByVal request As VerifyAnswersUsersUserSecurityQuestionLinkForLoginName.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginVerifyAnswersUsersUserSecurityQuestionLinkForLoginName
        Throw New NotImplementedException()
    End Function
    Private Function EndVerifyAnswersUsersUserSecurityQuestionLinkForLoginName(ByVal e As IAsyncResult) As VerifyAnswersUsersUserSecurityQuestionLinkForLoginName.Response Implements ISecurityService.EndVerifyAnswersUsersUserSecurityQuestionLinkForLoginName
        Throw New NotImplementedException()
    End Function
    Private Function GetUserRegistrationClientId(ByVal request As GetUserRegistrationClientId.Request) As GetUserRegistrationClientId.Response Implements ISecurityService.GetUserRegistrationClientId
        Throw New NotImplementedException()
    End Function
    Private Function ClientHasUserAssociated(ByVal request As ClientHasUserAssociated.Request) As ClientHasUserAssociated.Response Implements ISecurityService.ClientHasUserAssociated
        Throw New NotImplementedException()
    End Function
    Private Function BeginClientHasUserAssociated(ByVal request As ClientHasUserAssociated.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginClientHasUserAssociated
        Throw New NotImplementedException()
    End Function
    Private Function EndClientHasUserAssociated(ByVal e As IAsyncResult) As ClientHasUserAssociated.Response Implements ISecurityService.EndClientHasUserAssociated
        Throw New NotImplementedException()
    End Function
    Private Function VerifyUsersEmailAddress(ByVal request As VerifyUsersEmailAddress.Request) As VerifyUsersEmailAddress.Response Implements ISecurityService.VerifyUsersEmailAddress
        Throw New NotImplementedException()
    End Function
    Private Function BeginVerifyUsersEmailAddress(ByVal request As VerifyUsersEmailAddress.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginVerifyUsersEmailAddress
        Throw New NotImplementedException()
    End Function
    Private Function EndVerifyUsersEmailAddress(ByVal e As IAsyncResult) As VerifyUsersEmailAddress.Response Implements ISecurityService.EndVerifyUsersEmailAddress
        Throw New NotImplementedException()
    End Function
    Private Function GenerateTemporaryPassword(ByVal request As GenerateTemporaryPassword.Request) As GenerateTemporaryPassword.Response Implements ISecurityService.GenerateTemporaryPassword
        Throw New NotImplementedException()
    End Function
    Private Function HashPassword(ByVal request As HashPassword.Request) As HashPassword.Response Implements ISecurityService.HashPassword
        Throw New NotImplementedException()
    End Function
    Private Function BeginHashPassword(ByVal request As HashPassword.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginHashPassword
        Throw New NotImplementedException()
    End Function
    Private Function EndHashPassword(ByVal e As IAsyncResult) As HashPassword.Response Implements ISecurityService.EndHashPassword
        Throw New NotImplementedException()
    End Function
    Private Function HashNewPassword(ByVal request As HashNewPassword.Request) As HashNewPassword.Response Implements ISecurityService.HashNewPassword
        Throw New NotImplementedException()
    End Function
    Private Function BeginHashNewPassword(ByVal request As HashNewPassword.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginHashNewPassword
        Throw New NotImplementedException()
    End Function
    Private Function EndHashNewPassword(ByVal e As IAsyncResult) As HashNewPassword.Response Implements ISecurityService.EndHashNewPassword
        Throw New NotImplementedException()
    End Function
    Private Function LoadCompaniesForUser(ByVal request As LoadCompaniesForUser.Request) As LoadCompaniesForUser.Response Implements ISecurityService.LoadCompaniesForUser
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadCompaniesForUser(ByVal request As LoadCompaniesForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginLoadCompaniesForUser
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadCompaniesForUser(ByVal e As IAsyncResult) As LoadCompaniesForUser.Response Implements ISecurityService.EndLoadCompaniesForUser
        Throw New NotImplementedException()
    End Function
    Private Function CreateUserToken(ByVal request As CreateUserToken.Request) As CreateUserToken.Response Implements ISecurityService.CreateUserToken
        Throw New NotImplementedException()
    End Function
    Private Function InitializeAuthenticatorAppConfiguration(ByVal request As InitializeAuthenticatorAppConfiguration.Request) As InitializeAuthenticatorAppConfiguration.Response Implements ISecurityService.InitializeAuthenticatorAppConfiguration
        Throw New NotImplementedException()
    End Function
    Private Function InitializePhoneConfiguration(ByVal request As InitializePhoneConfiguration.Request) As InitializePhoneConfiguration.Response Implements ISecurityService.InitializePhoneConfiguration
        Throw New NotImplementedException()
    End Function
    Private Function LoadUserMultiFactorAuthenticationSettings(ByVal request As LoadUserMultiFactorAuthenticationSettings.Request) As LoadUserMultiFactorAuthenticationSettings.Response Implements ISecurityService.LoadUserMultiFactorAuthenticationSettings
        Throw New NotImplementedException()
    End Function
    Private Function SaveUserMultiFactorAuthenticationSettings(ByVal request As SaveUserMultiFactorAuthenticationSettings.Request) As SaveUserMultiFactorAuthenticationSettings.Response Implements ISecurityService.SaveUserMultiFactorAuthenticationSettings
        Throw New NotImplementedException()
    End Function
    Private Function SendSecurityCode(ByVal request As SendSecurityCode.Request) As SendSecurityCode.Response Implements ISecurityService.SendSecurityCode
        Throw New NotImplementedException()
    End Function
    Private Function VerifyAuthenticatorAppConfiguration(ByVal request As VerifyAuthenticatorAppConfiguration.Request) As VerifyAuthenticatorAppConfiguration.Response Implements ISecurityService.VerifyAuthenticatorAppConfiguration
        Throw New NotImplementedException()
    End Function
    Private Function VerifyPhoneConfiguration(ByVal request As VerifyPhoneConfiguration.Request) As VerifyPhoneConfiguration.Response Implements ISecurityService.VerifyPhoneConfiguration
        Throw New NotImplementedException()
    End Function
    Private Function VerifyUserToken(ByVal request As VerifyUserToken.Request) As VerifyUserToken.Response Implements ISecurityService.VerifyUserToken
        Throw New NotImplementedException()
    End Function
    Private Function DecryptInterfaceConfigSetting(ByVal request As DecryptInterfaceConfigSetting.Request) As DecryptInterfaceConfigSetting.Response Implements ISecurityService.DecryptInterfaceConfigSetting
        Throw New NotImplementedException()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
