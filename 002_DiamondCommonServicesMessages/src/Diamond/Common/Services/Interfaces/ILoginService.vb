Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Messages.LoginService
Imports System.ServiceModel

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' Entry point for AuthenticationEndPointAddress
    ''' </summary>
    ''' <remarks></remarks>
    <ServiceContract()>
    <ServiceModel.DataContractFormat()>
    Public Interface ILoginService

        Inherits Interfaces.IServiceBaseWithIDisposable

        ''' <summary>
        ''' Each Begin/End pair in this interface maps to the operation of the same name without the
        ''' prefix. Its types must match the synchronous method's.
        ''' </summary>
        <OperationContract()>
        Function GetDiamTokenForDomainUsername(ByVal request As GetDiamTokenForDomainUsername.Request) As GetDiamTokenForDomainUsername.Response

        ''' <summary>
        ''' The last argument is the caller's state object, returned on the IAsyncResult as
        ''' AsyncState. That IAsyncResult must later be passed to the matching End method.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetDiamTokenForDomainUsername(ByVal request As GetDiamTokenForDomainUsername.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' There is no OperationContract here. WCF pairs an End method with its Begin method by
        ''' name, so the two names must change together.
        ''' </summary>
        Function EndGetDiamTokenForDomainUsername(ByVal e As IAsyncResult) As GetDiamTokenForDomainUsername.Response

        ''' <summary>
        ''' Clients may call this directly or through the Begin/End pair below. Both routes reach
        ''' the one operation GetDiamTokenForUsernamePassword.
        ''' </summary>
        <OperationContract()>
        Function GetDiamTokenForUsernamePassword(ByVal request As GetDiamTokenForUsernamePassword.Request) As GetDiamTokenForUsernamePassword.Response

        ''' <summary>
        ''' Begin starts the call and returns at once. The response is available only from
        ''' EndGetDiamTokenForUsernamePassword.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetDiamTokenForUsernamePassword(ByVal request As GetDiamTokenForUsernamePassword.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call this once for each IAsyncResult from the Begin call, usually inside the
        ''' AsyncCallback. Under the asynchronous pattern, a fault from the operation is raised here
        ''' rather than from Begin.
        ''' </summary>
        Function EndGetDiamTokenForUsernamePassword(ByVal e As IAsyncResult) As GetDiamTokenForUsernamePassword.Response

		''' <summary>
		''' No Begin/End pair is declared here, so this contract offers GetDiamTokenForUsersId only
		''' synchronously.
		''' </summary>
		<OperationContract()>
		Function GetDiamTokenForUsersId(ByVal request As GetDiamTokenForUsersId.Request) As GetDiamTokenForUsersId.Response

        ''' <summary>
        ''' Third-party token exchange uses the same three-method layout as the domain-username
        ''' operations above.
        ''' </summary>
        <OperationContract()>
        Function GetDiamTokenForThirdPartyToken(ByVal request As GetDiamTokenForThirdPartyToken.Request) As GetDiamTokenForThirdPartyToken.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetDiamTokenForThirdPartyToken(ByVal request As GetDiamTokenForThirdPartyToken.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginGetDiamTokenForThirdPartyToken, not one from another
        ''' Begin method, because each End is bound to its own operation.
        ''' </summary>
        Function EndGetDiamTokenForThirdPartyToken(ByVal e As IAsyncResult) As GetDiamTokenForThirdPartyToken.Response

        ''' <summary>
        ''' LoginGuestUser has a Begin/End pair, so unlike GetDiamTokenForUsersId it can be called
        ''' asynchronously.
        ''' </summary>
        <OperationContract()>
        Function LoginGuestUser(ByVal request As LoginGuestUser.Request) As LoginGuestUser.Response

        ''' <summary>
        ''' The callback fires when the call completes and should call EndLoginGuestUser to get the
        ''' Response.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoginGuestUser(ByVal request As LoginGuestUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoginGuestUser(ByVal e As IAsyncResult) As LoginGuestUser.Response

#Region "ADFS"

        ''' <summary>
        ''' GetEncryptedUsernameToken and AuthenticateWithEncryptedToken follow the same Begin/End
        ''' pairing as the other token operations.
        ''' </summary>
        <OperationContract()>
        Function GetEncryptedUsernameToken(ByVal request As GetEncryptedUsernameToken.Request) As GetEncryptedUsernameToken.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetEncryptedUsernameToken(ByVal request As GetEncryptedUsernameToken.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetEncryptedUsernameToken(ByVal e As IAsyncResult) As GetEncryptedUsernameToken.Response

        <OperationContract()>
        Function AuthenticateWithEncryptedToken(ByVal request As AuthenticateWithEncryptedToken.Request) As AuthenticateWithEncryptedToken.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginAuthenticateWithEncryptedToken(ByVal request As AuthenticateWithEncryptedToken.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This End method has no OperationContract. WCF matches it to
        ''' BeginAuthenticateWithEncryptedToken by name.
        ''' </summary>
        Function EndAuthenticateWithEncryptedToken(ByVal e As IAsyncResult) As AuthenticateWithEncryptedToken.Response

#End Region

    End Interface

End Namespace
