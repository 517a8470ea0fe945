' Declares the WCF contract for the security service, in which every operation takes one Request
' message and returns one Response message, each from that operation's own namespace under
' Messages.SecurityService. Most operations are declared three times: a synchronous method plus a
' Begin/End pair that WCF folds into the same operation, so clients may call either way with
' identical messages on the wire. GetViewableCompanies, GetUserRegistrationClientId,
' GenerateTemporaryPassword and every operation from CreateUserToken to the end are synchronous
' only. An implementing class must supply all of these plus the members of
' IServiceBaseWithIDisposable.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Messages.SecurityService.CanAgencyUserViewPolicy
Imports Diamond.Common.Services.Messages.SecurityService.CanViewAgency
Imports Diamond.Common.Services.Messages.SecurityService.CanViewAgencyGroup
Imports Diamond.Common.Services.Messages.SecurityService.CanViewClient
Imports Diamond.Common.Services.Messages.SecurityService.SignedOnUserLogin
Imports System.ServiceModel
Imports System.ServiceModel.Description

Namespace Global.Diamond.Common.Services.Interfaces
	''' <summary>
	''' With no Name or Namespace set, WCF takes the contract name from the interface name and uses
	''' its default namespace, so renaming ISecurityService changes the contract clients bind to; no
	''' SessionMode is set and no operation is marked initiating or terminating, so the contract
	''' itself imposes no call order.
	''' </summary>
	<ServiceContract()>
	<DataContractFormat()>
	Public Interface ISecurityService
		Inherits IServiceBaseWithIDisposable

        ''' <summary>
        ''' Messages resolves to Diamond.Common.Services.Messages because the enclosing
        ''' Diamond.Common.Services namespace is in scope here; the synchronous method's name,
        ''' GetSignedOnUser, is also the operation name that the Begin and End methods below must
        ''' mirror.
        ''' </summary>
        <OperationContract()>
		Function GetSignedOnUser(ByVal request As Messages.SecurityService.GetSignedOnUser.Request) As Messages.SecurityService.GetSignedOnUser.Response
        ''' <summary>
        ''' AsyncPattern:=True makes WCF treat BeginGetSignedOnUser and EndGetSignedOnUser as the
        ''' same GetSignedOnUser operation, not a second one; the Begin method must take the same
        ''' request first and end with an AsyncCallback and an Object, in that order.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
		Function BeginGetSignedOnUser(ByVal request As Messages.SecurityService.GetSignedOnUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		''' <summary>
		''' End methods take no OperationContract attribute: WCF locates each one by swapping Begin
		''' for End in the name, and it must take only the IAsyncResult and return the same Response
		''' type as the synchronous method, or loading the contract fails.
		''' </summary>
		Function EndGetSignedOnUser(ByVal e As IAsyncResult) As Messages.SecurityService.GetSignedOnUser.Response

        ''' <summary>
        ''' GetUser and GetUserById are distinct operations rather than overloads; WCF needs every
        ''' operation name in a contract to be unique, so two methods sharing one name would fail
        ''' unless OperationContract were given a different Name.
        ''' </summary>
        <OperationContract()>
		Function GetUser(ByVal request As Messages.SecurityService.GetUser.Request) As Messages.SecurityService.GetUser.Response
        ''' <summary>
        ''' Asynchronous call order, traced: a caller runs BeginGetUser(req, cb, state) and gets
        ''' back an IAsyncResult ar; when the work finishes cb receives ar, whose AsyncState is the
        ''' value passed as [object], and passing ar to EndGetUser yields the Response. The
        ''' parameter is bracketed because Object is a reserved word.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
		Function BeginGetUser(ByVal request As Messages.SecurityService.GetUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		''' <summary>
		''' EndGetUser must be called once with the IAsyncResult its own BeginGetUser returned; a
		''' result from a different Begin call does not belong to this operation.
		''' </summary>
		Function EndGetUser(ByVal e As IAsyncResult) As Messages.SecurityService.GetUser.Response

        <OperationContract()>
		Function GetUserById(ByVal request As Messages.SecurityService.GetUserById.Request) As Messages.SecurityService.GetUserById.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginGetUserById(ByVal request As Messages.SecurityService.GetUserById.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndGetUserById(ByVal e As IAsyncResult) As Messages.SecurityService.GetUserById.Response

        ''' <summary>
        ''' GetSignedOnUserId has message types separate from GetSignedOnUser's, so switching a
        ''' caller between the two means changing both the method called and the Request it builds.
        ''' </summary>
        <OperationContract()>
		Function GetSignedOnUserId(ByVal request As Messages.SecurityService.GetSignedOnUserId.Request) As Messages.SecurityService.GetSignedOnUserId.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginGetSignedOnUserId(ByVal request As Messages.SecurityService.GetSignedOnUserId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndGetSignedOnUserId(ByVal e As IAsyncResult) As Messages.SecurityService.GetSignedOnUserId.Response

        <OperationContract()>
		Function GetUserAgency(ByVal request As Messages.SecurityService.GetUserAgency.Request) As Messages.SecurityService.GetUserAgency.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginGetUserAgency(ByVal request As Messages.SecurityService.GetUserAgency.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndGetUserAgency(ByVal e As IAsyncResult) As Messages.SecurityService.GetUserAgency.Response

        ''' <summary>
        ''' CanAgencyUserViewPolicy, CanViewAgency, CanViewAgencyGroup and CanViewClient each have
        ''' their own Request and Response, so the kind of check is chosen by which operation is
        ''' called; the Imports above name these four namespaces.
        ''' </summary>
        <OperationContract()>
		Function CanAgencyUserViewPolicy(ByVal request As Messages.SecurityService.CanAgencyUserViewPolicy.Request) As Messages.SecurityService.CanAgencyUserViewPolicy.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginCanAgencyUserViewPolicy(ByVal request As Messages.SecurityService.CanAgencyUserViewPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndCanAgencyUserViewPolicy(ByVal e As IAsyncResult) As Messages.SecurityService.CanAgencyUserViewPolicy.Response

        <OperationContract()>
		Function CanViewAgency(ByVal request As Messages.SecurityService.CanViewAgency.Request) As Messages.SecurityService.CanViewAgency.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginCanViewAgency(ByVal request As Messages.SecurityService.CanViewAgency.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndCanViewAgency(ByVal e As IAsyncResult) As Messages.SecurityService.CanViewAgency.Response

        <OperationContract()>
		Function CanViewAgencyGroup(ByVal request As Messages.SecurityService.CanViewAgencyGroup.Request) As Messages.SecurityService.CanViewAgencyGroup.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginCanViewAgencyGroup(ByVal request As Messages.SecurityService.CanViewAgencyGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndCanViewAgencyGroup(ByVal e As IAsyncResult) As Messages.SecurityService.CanViewAgencyGroup.Response

        <OperationContract()>
		Function CanViewClient(ByVal request As Messages.SecurityService.CanViewClient.Request) As Messages.SecurityService.CanViewClient.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginCanViewClient(ByVal request As Messages.SecurityService.CanViewClient.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndCanViewClient(ByVal e As IAsyncResult) As Messages.SecurityService.CanViewClient.Response

        ''' <summary>
        ''' GetUserId has its own messages apart from GetSignedOnUserId; each Response type is bound
        ''' to its operation, so one cannot be returned for the other.
        ''' </summary>
        <OperationContract()>
		Function GetUserId(ByVal request As Messages.SecurityService.GetUserId.Request) As Messages.SecurityService.GetUserId.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginGetUserId(ByVal request As Messages.SecurityService.GetUserId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndGetUserId(ByVal e As IAsyncResult) As Messages.SecurityService.GetUserId.Response

        ''' <summary>
        ''' IsRalrolorUser keeps this exact spelling in the operation, in BeginIsRalrolorUser and
        ''' EndIsRalrolorUser, and in its message namespace; WCF pairs the three by name text, so
        ''' changing the spelling in one place alone breaks contract loading.
        ''' </summary>
        <OperationContract()>
		Function IsRalrolorUser(ByVal request As Messages.SecurityService.IsRalrolorUser.Request) As Messages.SecurityService.IsRalrolorUser.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginIsRalrolorUser(ByVal request As Messages.SecurityService.IsRalrolorUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndIsRalrolorUser(ByVal e As IAsyncResult) As Messages.SecurityService.IsRalrolorUser.Response

        ''' <summary>
        ''' IsValidDiamondLogin, IsValidLogin and DoesLoginAndDomainExist are three separate
        ''' operations with separate messages; a client chooses among them by which method and
        ''' Request it uses, since no shared request type covers all three.
        ''' </summary>
        <OperationContract()>
		Function IsValidDiamondLogin(ByVal request As Messages.SecurityService.IsValidDiamondLogin.Request) As Messages.SecurityService.IsValidDiamondLogin.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginIsValidDiamondLogin(ByVal request As Messages.SecurityService.IsValidDiamondLogin.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndIsValidDiamondLogin(ByVal e As IAsyncResult) As Messages.SecurityService.IsValidDiamondLogin.Response

        <OperationContract()>
		Function IsValidLogin(ByVal request As Messages.SecurityService.IsValidLogin.Request) As Messages.SecurityService.IsValidLogin.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginIsValidLogin(ByVal request As Messages.SecurityService.IsValidLogin.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndIsValidLogin(ByVal e As IAsyncResult) As Messages.SecurityService.IsValidLogin.Response

        <OperationContract()>
		Function DoesLoginAndDomainExist(ByVal request As Messages.SecurityService.DoesLoginAndDomainExist.Request) As Messages.SecurityService.DoesLoginAndDomainExist.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginDoesLoginAndDomainExist(ByVal request As Messages.SecurityService.DoesLoginAndDomainExist.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndDoesLoginAndDomainExist(ByVal e As IAsyncResult) As Messages.SecurityService.DoesLoginAndDomainExist.Response

        <OperationContract()>
		Function SignedOnUserLogin(ByVal request As Messages.SecurityService.SignedOnUserLogin.Request) As Messages.SecurityService.SignedOnUserLogin.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginSignedOnUserLogin(ByVal request As Messages.SecurityService.SignedOnUserLogin.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndSignedOnUserLogin(ByVal e As IAsyncResult) As Messages.SecurityService.SignedOnUserLogin.Response

        <OperationContract()>
		Function ValidUser(ByVal request As Messages.SecurityService.ValidUser.Request) As Messages.SecurityService.ValidUser.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginValidUser(ByVal request As Messages.SecurityService.ValidUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndValidUser(ByVal e As IAsyncResult) As Messages.SecurityService.ValidUser.Response

        <OperationContract()>
		Function IsSupervisor(ByVal request As Messages.SecurityService.IsSupervisor.Request) As Messages.SecurityService.IsSupervisor.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginIsSupervisor(ByVal request As Messages.SecurityService.IsSupervisor.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndIsSupervisor(ByVal e As IAsyncResult) As Messages.SecurityService.IsSupervisor.Response

        <OperationContract()>
		Function GetUserLogon(ByVal request As Messages.SecurityService.GetUserLogon.Request) As Messages.SecurityService.GetUserLogon.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginGetUserLogon(ByVal request As Messages.SecurityService.GetUserLogon.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndGetUserLogon(ByVal e As IAsyncResult) As Messages.SecurityService.GetUserLogon.Response

        ''' <summary>
        ''' GetViewableAgencies, GetViewableCompanies and GetViewableUsers are parallel lookups, but
        ''' only the agencies and users forms have Begin/End pairs.
        ''' </summary>
        <OperationContract()>
		Function GetViewableAgencies(ByVal request As Messages.SecurityService.GetViewableAgencies.Request) As Messages.SecurityService.GetViewableAgencies.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginGetViewableAgencies(ByVal request As Messages.SecurityService.GetViewableAgencies.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndGetViewableAgencies(ByVal e As IAsyncResult) As Messages.SecurityService.GetViewableAgencies.Response

        ''' <summary>
        ''' GetViewableCompanies is declared only synchronously, so code typed against this
        ''' interface has no BeginGetViewableCompanies to call; adding one needs both a Begin method
        ''' marked AsyncPattern:=True and an unmarked End method with this same Request and
        ''' Response.
        ''' </summary>
        <OperationContract()>
		Function GetViewableCompanies(ByVal request As Messages.SecurityService.GetViewableCompanies.Request) As Messages.SecurityService.GetViewableCompanies.Response

        <OperationContract()>
		Function GetViewableUsers(ByVal request As Messages.SecurityService.GetViewableUsers.Request) As Messages.SecurityService.GetViewableUsers.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginGetViewableUsers(ByVal request As Messages.SecurityService.GetViewableUsers.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndGetViewableUsers(ByVal e As IAsyncResult) As Messages.SecurityService.GetViewableUsers.Response

        ''' <summary>
        ''' UserHasAuthority and UserHasAuthorityById are separate operations with separate Request
        ''' types, named apart because WCF would reject two UserHasAuthority methods differing only
        ''' in parameter type.
        ''' </summary>
        <OperationContract()>
		Function UserHasAuthority(ByVal request As Messages.SecurityService.UserHasAuthority.Request) As Messages.SecurityService.UserHasAuthority.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginUserHasAuthority(ByVal request As Messages.SecurityService.UserHasAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndUserHasAuthority(ByVal e As IAsyncResult) As Messages.SecurityService.UserHasAuthority.Response

        <OperationContract()>
		Function UserHasAuthorityById(ByVal request As Messages.SecurityService.UserHasAuthorityById.Request) As Messages.SecurityService.UserHasAuthorityById.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginUserHasAuthorityById(ByVal request As Messages.SecurityService.UserHasAuthorityById.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndUserHasAuthorityById(ByVal e As IAsyncResult) As Messages.SecurityService.UserHasAuthorityById.Response

        ''' <summary>
        ''' No operation in this contract is marked IsOneWay, so UpdateUserIsLocked, like every
        ''' other call, returns a Response the caller must wait for or collect through
        ''' EndUpdateUserIsLocked.
        ''' </summary>
        <OperationContract()>
		Function UpdateUserIsLocked(ByVal request As Messages.SecurityService.UpdateUserIsLocked.Request) As Messages.SecurityService.UpdateUserIsLocked.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginUpdateUserIsLocked(ByVal request As Messages.SecurityService.UpdateUserIsLocked.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndUpdateUserIsLocked(ByVal e As IAsyncResult) As Messages.SecurityService.UpdateUserIsLocked.Response

        ''' <summary>
        ''' DecryptTaxNumber through DecryptBankAccount each carry their own message types, so the
        ''' kind of value is chosen by which operation is called, not by a flag in one shared
        ''' Request; a new kind needs a new operation and Begin/End pair.
        ''' </summary>
        <OperationContract()>
		Function DecryptTaxNumber(ByVal request As Messages.SecurityService.DecryptTaxNumber.Request) As Messages.SecurityService.DecryptTaxNumber.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginDecryptTaxNumber(ByVal request As Messages.SecurityService.DecryptTaxNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndDecryptTaxNumber(ByVal e As IAsyncResult) As Messages.SecurityService.DecryptTaxNumber.Response

        <OperationContract()>
		Function DecryptLicenseNumber(ByVal request As Messages.SecurityService.DecryptLicenseNumber.Request) As Messages.SecurityService.DecryptLicenseNumber.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginDecryptLicenseNumber(ByVal request As Messages.SecurityService.DecryptLicenseNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndDecryptLicenseNumber(ByVal e As IAsyncResult) As Messages.SecurityService.DecryptLicenseNumber.Response

        <OperationContract()>
		Function DecryptCreditCardNumber(ByVal request As Messages.SecurityService.DecryptCreditCardNumber.Request) As Messages.SecurityService.DecryptCreditCardNumber.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginDecryptCreditCardNumber(ByVal request As Messages.SecurityService.DecryptCreditCardNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndDecryptCreditCardNumber(ByVal e As IAsyncResult) As Messages.SecurityService.DecryptCreditCardNumber.Response

        <OperationContract()>
		Function DecryptEftAccountNumber(ByVal request As Messages.SecurityService.DecryptEftAccountNumber.Request) As Messages.SecurityService.DecryptEftAccountNumber.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginDecryptEftAccountNumber(ByVal request As Messages.SecurityService.DecryptEftAccountNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndDecryptEftAccountNumber(ByVal e As IAsyncResult) As Messages.SecurityService.DecryptEftAccountNumber.Response

        <OperationContract()>
		Function DecryptBankAccountNumber(ByVal request As Messages.SecurityService.DecryptBankAccountNumber.Request) As Messages.SecurityService.DecryptBankAccountNumber.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginDecryptBankAccountNumber(ByVal request As Messages.SecurityService.DecryptBankAccountNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndDecryptBankAccountNumber(ByVal e As IAsyncResult) As Messages.SecurityService.DecryptBankAccountNumber.Response

        ''' <summary>
        ''' DecryptBankAccount and DecryptBankAccountNumber are distinct operations whose names
        ''' differ only by the trailing word; their Request classes sit in different namespaces and
        ''' cannot be swapped.
        ''' </summary>
        <OperationContract()>
		Function DecryptBankAccount(ByVal request As Messages.SecurityService.DecryptBankAccount.Request) As Messages.SecurityService.DecryptBankAccount.Response
        <OperationContract(AsyncPattern:=True)>
		Function BeginDecryptBankAccount(ByVal request As Messages.SecurityService.DecryptBankAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
		Function EndDecryptBankAccount(ByVal e As IAsyncResult) As Messages.SecurityService.DecryptBankAccount.Response

        ''' <summary>
        ''' DecryptMultipleItems and EncryptMultipleItems use their own Request types, separate from
        ''' the single-value decrypt operations and Encrypt, so a request built for one cannot be
        ''' sent to the other.
        ''' </summary>
        <OperationContract()>
        Function DecryptMultipleItems(ByVal request As Messages.SecurityService.DecryptMultipleItems.Request) As Messages.SecurityService.DecryptMultipleItems.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginDecryptMultipleItems(ByVal request As Messages.SecurityService.DecryptMultipleItems.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndDecryptMultipleItems(ByVal e As IAsyncResult) As Messages.SecurityService.DecryptMultipleItems.Response

        ''' <summary>
        ''' Encrypt is a single general operation, unlike the decrypt side, which splits into one
        ''' operation per kind of value.
        ''' </summary>
        <OperationContract()>
        Function Encrypt(ByVal request As Messages.SecurityService.Encrypt.Request) As Messages.SecurityService.Encrypt.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginEncrypt(ByVal request As Messages.SecurityService.Encrypt.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndEncrypt(ByVal e As IAsyncResult) As Messages.SecurityService.Encrypt.Response

        <OperationContract()>
        Function EncryptMultipleItems(ByVal request As Messages.SecurityService.EncryptMultipleItems.Request) As Messages.SecurityService.EncryptMultipleItems.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginEncryptMultipleItems(ByVal request As Messages.SecurityService.EncryptMultipleItems.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndEncryptMultipleItems(ByVal e As IAsyncResult) As Messages.SecurityService.EncryptMultipleItems.Response

        ''' <summary>
        ''' CheckPasswordComplexity and ChangeUserPassword are independent calls; nothing in the
        ''' contract forces a complexity check before a change, so any such rule has to live in the
        ''' implementation.
        ''' </summary>
        <OperationContract()>
        Function CheckPasswordComplexity(ByVal request As Messages.SecurityService.CheckPasswordComplexity.Request) As Messages.SecurityService.CheckPasswordComplexity.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginCheckPasswordComplexity(ByVal request As Messages.SecurityService.CheckPasswordComplexity.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndCheckPasswordComplexity(ByVal e As IAsyncResult) As Messages.SecurityService.CheckPasswordComplexity.Response

        <OperationContract()>
        Function ChangeUserPassword(ByVal request As Messages.SecurityService.ChangeUserPassword.Request) As Messages.SecurityService.ChangeUserPassword.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginChangeUserPassword(ByVal request As Messages.SecurityService.ChangeUserPassword.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndChangeUserPassword(ByVal e As IAsyncResult) As Messages.SecurityService.ChangeUserPassword.Response

        ''' <summary>
        ''' LoadPasswordPolicy and SavePasswordPolicy use separate Request and Response types, so a
        ''' Load Response cannot be passed straight back as a Save Request.
        ''' </summary>
        <OperationContract()>
        Function LoadPasswordPolicy(ByVal request As Messages.SecurityService.LoadPasswordPolicy.Request) As Messages.SecurityService.LoadPasswordPolicy.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPasswordPolicy(ByVal request As Messages.SecurityService.LoadPasswordPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadPasswordPolicy(ByVal e As IAsyncResult) As Messages.SecurityService.LoadPasswordPolicy.Response

        <OperationContract()>
        Function SavePasswordPolicy(ByVal request As Messages.SecurityService.SavePasswordPolicy.Request) As Messages.SecurityService.SavePasswordPolicy.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginSavePasswordPolicy(ByVal request As Messages.SecurityService.SavePasswordPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSavePasswordPolicy(ByVal e As IAsyncResult) As Messages.SecurityService.SavePasswordPolicy.Response

        ''' <summary>
        ''' These long names are also the WCF operation names, so
        ''' BeginLoadUsersUserSecurityQuestionLinkForLoginName and its End method must repeat them
        ''' exactly; a typo compiles but fails when WCF builds the contract description.
        ''' </summary>
        <OperationContract()>
        Function LoadUsersUserSecurityQuestionLinkForLoginName(ByVal request As Messages.SecurityService.LoadUsersUserSecurityQuestionLinkForLoginName.Request) As Messages.SecurityService.LoadUsersUserSecurityQuestionLinkForLoginName.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadUsersUserSecurityQuestionLinkForLoginName(ByVal request As Messages.SecurityService.LoadUsersUserSecurityQuestionLinkForLoginName.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadUsersUserSecurityQuestionLinkForLoginName(ByVal e As IAsyncResult) As Messages.SecurityService.LoadUsersUserSecurityQuestionLinkForLoginName.Response

        ''' <summary>
        ''' VerifyAnswersUsersUserSecurityQuestionLinkForLoginName follows the Load operation in
        ''' this file, yet no session or IsInitiating setting ties them, so each call stands alone
        ''' and carries everything it needs in its own Request.
        ''' </summary>
        <OperationContract()>
        Function VerifyAnswersUsersUserSecurityQuestionLinkForLoginName(ByVal request As Messages.SecurityService.VerifyAnswersUsersUserSecurityQuestionLinkForLoginName.Request) As Messages.SecurityService.VerifyAnswersUsersUserSecurityQuestionLinkForLoginName.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginVerifyAnswersUsersUserSecurityQuestionLinkForLoginName(ByVal request As Messages.SecurityService.VerifyAnswersUsersUserSecurityQuestionLinkForLoginName.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndVerifyAnswersUsersUserSecurityQuestionLinkForLoginName(ByVal e As IAsyncResult) As Messages.SecurityService.VerifyAnswersUsersUserSecurityQuestionLinkForLoginName.Response

        ''' <summary>
        ''' GetUserRegistrationClientId is synchronous only, like GetViewableCompanies and
        ''' GenerateTemporaryPassword.
        ''' </summary>
        <OperationContract()>
        Function GetUserRegistrationClientId(ByVal request As Messages.SecurityService.GetUserRegistrationClientId.Request) As Messages.SecurityService.GetUserRegistrationClientId.Response

        <OperationContract()>
        Function ClientHasUserAssociated(ByVal request As Messages.SecurityService.ClientHasUserAssociated.Request) As Messages.SecurityService.ClientHasUserAssociated.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginClientHasUserAssociated(ByVal request As Messages.SecurityService.ClientHasUserAssociated.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndClientHasUserAssociated(ByVal e As IAsyncResult) As Messages.SecurityService.ClientHasUserAssociated.Response

        <OperationContract()>
        Function VerifyUsersEmailAddress(ByVal request As Messages.SecurityService.VerifyUsersEmailAddress.Request) As Messages.SecurityService.VerifyUsersEmailAddress.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginVerifyUsersEmailAddress(ByVal request As Messages.SecurityService.VerifyUsersEmailAddress.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndVerifyUsersEmailAddress(ByVal e As IAsyncResult) As Messages.SecurityService.VerifyUsersEmailAddress.Response

        ''' <summary>
        ''' GenerateTemporaryPassword has no Begin/End pair, so asynchronous callers have to wrap
        ''' the synchronous call or use a proxy that generates its own asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function GenerateTemporaryPassword(ByVal request As Messages.SecurityService.GenerateTemporaryPassword.Request) As Messages.SecurityService.GenerateTemporaryPassword.Response

        ''' <summary>
        ''' HashPassword and HashNewPassword are separate operations with separate messages; a
        ''' caller picks one by method, and either can be called through its Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function HashPassword(ByVal request As Messages.SecurityService.HashPassword.Request) As Messages.SecurityService.HashPassword.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginHashPassword(ByVal request As Messages.SecurityService.HashPassword.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndHashPassword(ByVal e As IAsyncResult) As Messages.SecurityService.HashPassword.Response

        <OperationContract()>
        Function HashNewPassword(ByVal request As Messages.SecurityService.HashNewPassword.Request) As Messages.SecurityService.HashNewPassword.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginHashNewPassword(ByVal request As Messages.SecurityService.HashNewPassword.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndHashNewPassword(ByVal e As IAsyncResult) As Messages.SecurityService.HashNewPassword.Response

        ''' <summary>
        ''' LoadCompaniesForUser is the last operation declared with a Begin/End pair; everything
        ''' after it is synchronous only.
        ''' </summary>
        <OperationContract()>
        Function LoadCompaniesForUser(ByVal request As Messages.SecurityService.LoadCompaniesForUser.Request) As Messages.SecurityService.LoadCompaniesForUser.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCompaniesForUser(ByVal request As Messages.SecurityService.LoadCompaniesForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadCompaniesForUser(ByVal e As IAsyncResult) As Messages.SecurityService.LoadCompaniesForUser.Response

        ''' <summary>
        ''' CreateUserToken and VerifyUserToken, like every operation from here to the end, are
        ''' plain synchronous contracts; the contract does not link them, so any value passed from
        ''' one to the other travels through the caller's own Request.
        ''' </summary>
        <OperationContract()>
        Function CreateUserToken(ByVal request As Messages.SecurityService.CreateUserToken.Request) As Messages.SecurityService.CreateUserToken.Response

        ''' <summary>
        ''' InitializeAuthenticatorAppConfiguration and VerifyAuthenticatorAppConfiguration are
        ''' separate calls with no session between them, so the contract does not enforce Initialize
        ''' before Verify; any such order is up to the implementation.
        ''' </summary>
        <OperationContract()>
        Function InitializeAuthenticatorAppConfiguration(ByVal request As Messages.SecurityService.InitializeAuthenticatorAppConfiguration.Request) As Messages.SecurityService.InitializeAuthenticatorAppConfiguration.Response

        ''' <summary>
        ''' The phone operations mirror the authenticator-app ones: InitializePhoneConfiguration and
        ''' VerifyPhoneConfiguration are independent at the contract level, each with its own
        ''' messages.
        ''' </summary>
        <OperationContract()>
        Function InitializePhoneConfiguration(ByVal request As Messages.SecurityService.InitializePhoneConfiguration.Request) As Messages.SecurityService.InitializePhoneConfiguration.Response

        ''' <summary>
        ''' LoadUserMultiFactorAuthenticationSettings and SaveUserMultiFactorAuthenticationSettings
        ''' have separate message types; a loaded Response is not itself a Save Request.
        ''' </summary>
        <OperationContract()>
        Function LoadUserMultiFactorAuthenticationSettings(ByVal request As Messages.SecurityService.LoadUserMultiFactorAuthenticationSettings.Request) As Messages.SecurityService.LoadUserMultiFactorAuthenticationSettings.Response

        <OperationContract()>
        Function SaveUserMultiFactorAuthenticationSettings(ByVal request As Messages.SecurityService.SaveUserMultiFactorAuthenticationSettings.Request) As Messages.SecurityService.SaveUserMultiFactorAuthenticationSettings.Response

        ''' <summary>
        ''' SendSecurityCode returns a Response like every other operation, since none here is
        ''' one-way, so callers learn of a failed send through that Response or a fault.
        ''' </summary>
        <OperationContract()>
        Function SendSecurityCode(ByVal request As Messages.SecurityService.SendSecurityCode.Request) As Messages.SecurityService.SendSecurityCode.Response

        <OperationContract()>
        Function VerifyAuthenticatorAppConfiguration(ByVal request As Messages.SecurityService.VerifyAuthenticatorAppConfiguration.Request) As Messages.SecurityService.VerifyAuthenticatorAppConfiguration.Response

        <OperationContract()>
        Function VerifyPhoneConfiguration(ByVal request As Messages.SecurityService.VerifyPhoneConfiguration.Request) As Messages.SecurityService.VerifyPhoneConfiguration.Response

        <OperationContract()>
        Function VerifyUserToken(ByVal request As Messages.SecurityService.VerifyUserToken.Request) As Messages.SecurityService.VerifyUserToken.Response

        ''' <summary>
        ''' DecryptInterfaceConfigSetting belongs to the decrypt family by name but, unlike
        ''' DecryptTaxNumber and the others, is declared only synchronously.
        ''' </summary>
        <OperationContract()>
        Function DecryptInterfaceConfigSetting(ByVal request As Messages.SecurityService.DecryptInterfaceConfigSetting.Request) As Messages.SecurityService.DecryptInterfaceConfigSetting.Response
    End Interface
End Namespace
