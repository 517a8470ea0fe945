' Declares the WCF contract for web-site operations: reading and updating policy tab progress,
' saving browser info and user logins and logouts, and fetching a web artifact item or the list of
' item types. Each operation takes a Request message and returns a Response message from the
' matching WebSiteService message namespace. The first five operations also come as Begin/End
' asynchronous pairs. The two artifact operations are synchronous only.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.WebSiteService

Namespace Global.Diamond.Common.Services.Interfaces
    ''' <summary>
    ''' DataContractFormat makes the Request and Response messages serialize with the data contract
    ''' serializer. The contract also takes in every operation declared on
    ''' IServiceBaseWithIDisposable.
    ''' </summary>
    <ServiceContract(), ServiceModel.DataContractFormat()>
    Public Interface IWebSiteService
        Inherits IServiceBaseWithIDisposable

#Region "UpdatePolicyTabProgress Operation"

        <OperationContract()>
        Function UpdatePolicyTabProgress(ByVal request As UpdatePolicyTabProgress.Request) As UpdatePolicyTabProgress.Response

        ''' <summary>
        ''' With AsyncPattern set to True, WCF joins this Begin method and
        ''' EndUpdatePolicyTabProgress to the synchronous method as one operation, named without the
        ''' Begin prefix. The object argument comes back as the IAsyncResult's AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdatePolicyTabProgress(request As UpdatePolicyTabProgress.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End methods carry no OperationContract attribute because WCF finds them by name from
        ''' their Begin method. A caller passes the IAsyncResult from the matching Begin call to get
        ''' the Response.
        ''' </summary>
        Function EndUpdatePolicyTabProgress(ByVal e As IAsyncResult) As UpdatePolicyTabProgress.Response
#End Region

#Region "GetPolicyTabProgress Operation"

        <OperationContract()>
        Function GetPolicyTabProgress(ByVal request As GetPolicyTabProgress.Request) As GetPolicyTabProgress.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetPolicyTabProgress(request As GetPolicyTabProgress.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetPolicyTabProgress(ByVal e As IAsyncResult) As GetPolicyTabProgress.Response
#End Region

#Region "SaveBrowserInfo Operation"

        <OperationContract()>
        Function SaveBrowserInfo(ByVal request As SaveBrowserInfo.Request) As SaveBrowserInfo.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveBrowserInfo(request As SaveBrowserInfo.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveBrowserInfo(ByVal e As IAsyncResult) As SaveBrowserInfo.Response
#End Region

#Region "SaveUserLogin Operation"

        <OperationContract()>
        Function SaveUserLogin(ByVal request As SaveUserLogin.Request) As SaveUserLogin.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveUserLogin(request As SaveUserLogin.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveUserLogin(ByVal e As IAsyncResult) As SaveUserLogin.Response
#End Region

#Region "SaveUserLogout Operation"

        <OperationContract()>
        Function SaveUserLogout(ByVal request As SaveUserLogout.Request) As SaveUserLogout.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveUserLogout(request As SaveUserLogout.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveUserLogout(ByVal e As IAsyncResult) As SaveUserLogout.Response
#End Region

#Region "GetWebArtifactItem Operation"

        ''' <summary>
        ''' Only a synchronous form is declared here, so clients get no Begin/End pair for this
        ''' operation or for GetWebArtifactItemTypes.
        ''' </summary>
        <OperationContract()>
        Function GetWebArtifactItem(ByVal request As GetWebArtifactItem.Request) As GetWebArtifactItem.Response

#End Region

#Region "GetWebArtifactItemTypes Operation"

        <OperationContract()>
        Function GetWebArtifactItemTypes(request As GetWebArtifactItemTypes.Request) As GetWebArtifactItemTypes.Response


#End Region

    End Interface
End Namespace
