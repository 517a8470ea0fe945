' Declares a WCF contract for update checks, syncing, deployment loading and logging, and loading
' build items and components. The first five operations exchange Request and Response message
' classes, and each has a Begin/End asynchronous pair. The later ones take plain values and carry
' WebGet or WebInvoke, so an endpoint with web HTTP behavior can call them by URL. Each of the
' four DataSet loaders has a Secure twin taking the same values plus a trailing
' diamondTrustedSecurityToken string.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports System.ServiceModel.Web

Imports Diamond.Common.Services.Messages.ComposerUpdateService


Namespace Global.Diamond.Common.Services.Interfaces
    ''' <summary>
    ''' The WebGet and WebInvoke attributes below take effect only on endpoints with web HTTP
    ''' behavior, and SOAP endpoints expose those operations as ordinary messages.
    ''' </summary>
    <ServiceContract(), DataContractFormat()> _
    Public Interface IComposerExternalUpdateService
        Inherits IServiceBaseWithIDisposable

        <OperationContract()> _
        Function CheckForUpdates(ByVal request As CheckForUpdates.Request) As CheckForUpdates.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginCheckForUpdates(ByVal request As CheckForUpdates.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndCheckForUpdates(ByVal e As IAsyncResult) As CheckForUpdates.Response

        <OperationContract()> _
        Function CheckForNewSystem(ByVal request As CheckForNewSystem.Request) As CheckForNewSystem.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginCheckForNewSystem(ByVal request As CheckForNewSystem.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndCheckForNewSystem(ByVal e As IAsyncResult) As CheckForNewSystem.Response

        <OperationContract()> _
        Function SyncDiamondToComposer(ByVal request As SyncDiamondToComposer.Request) As SyncDiamondToComposer.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginSyncDiamondToComposer(ByVal request As SyncDiamondToComposer.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSyncDiamondToComposer(ByVal e As IAsyncResult) As SyncDiamondToComposer.Response

        <OperationContract()> _
        Function LoadDeployment(ByVal request As LoadDeployment.Request) As LoadDeployment.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginLoadDeployment(ByVal request As LoadDeployment.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadDeployment(ByVal e As IAsyncResult) As LoadDeployment.Response

        <OperationContract()> _
        Function LogDeployment(ByVal request As LogDeployment.Request) As LogDeployment.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginLogDeployment(ByVal request As LogDeployment.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLogDeployment(ByVal e As IAsyncResult) As LogDeployment.Response

        ''' <summary>
        ''' WebGet reads each parameter from a query-string value of the same name, so renaming a
        ''' parameter changes the URL callers must build. Wrapped puts the DataSet reply inside
        ''' elements named after the operation.
        ''' </summary>
        <OperationContract()> _
        <WebGet(BodyStyle:=WebMessageBodyStyle.Wrapped)> _
        Function LoadItemsByBuildType(ByVal majorVersion As String, ByVal minorVersion As String, ByVal impVersion As String, ByVal customerId As String, ByVal buildType As Integer, ByVal patchesOnly As Boolean, ByVal isTargetVersion As Boolean) As DataSet
        ''' <summary>
        ''' Among the DataSet operations, only this loader and its Secure twin have asynchronous
        ''' pairs. The callback and state object follow all operation parameters, as WCF needs in
        ''' order to recognize the pattern.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
        Function BeginLoadItemsByBuildType(ByVal majorVersion As String, ByVal minorVersion As String, ByVal impVersion As String, ByVal customerId As String, ByVal buildType As Integer, ByVal patchesOnly As Boolean, ByVal isTargetVersion As Boolean, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadItemsByBuildType(ByVal e As IAsyncResult) As DataSet

        ''' <summary>
        ''' Adds diamondTrustedSecurityToken as the last parameter, so over HTTP the token travels
        ''' as a query-string value next to the version and customer values.
        ''' </summary>
        <OperationContract()> _
        <WebGet(BodyStyle:=WebMessageBodyStyle.Wrapped)> _
        Function LoadItemsByBuildTypeSecure(ByVal majorVersion As String, ByVal minorVersion As String, ByVal impVersion As String, ByVal customerId As String, ByVal buildType As Integer, ByVal patchesOnly As Boolean, ByVal isTargetVersion As Boolean, ByVal diamondTrustedSecurityToken As String) As DataSet
        <OperationContract(AsyncPattern:=True)> _
        Function BeginLoadItemsByBuildTypeSecure(ByVal majorVersion As String, ByVal minorVersion As String, ByVal impVersion As String, ByVal customerId As String, ByVal buildType As Integer, ByVal patchesOnly As Boolean, ByVal isTargetVersion As Boolean, ByVal diamondTrustedSecurityToken As String, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadItemsByBuildTypeSecure(ByVal e As IAsyncResult) As DataSet

        ''' <summary>
        ''' Uses POST because selectedDeployments is a DataTable, which cannot be carried in a query
        ''' string, and Wrapped makes the request body hold one element per parameter name.
        ''' customerId is Integer here, unlike the String customerId of LoadItemsByBuildType.
        ''' </summary>
        <OperationContract()> _
        <WebInvoke(Method:="POST", BodyStyle:=WebMessageBodyStyle.Wrapped)> _
        Function LoadTableItemsByBuildType(ByVal majorVersion As String, ByVal minorVersion As String, ByVal impVersion As String, ByVal customerId As Integer, ByVal buildtypeId As Integer, patchesOnly As Boolean, baseOnly As Boolean, ByVal isTargetVersion As Boolean, ByVal selectedDeployments As DataTable) As DataSet

        <OperationContract()> _
        <WebInvoke(Method:="POST", BodyStyle:=WebMessageBodyStyle.Wrapped)> _
        Function LoadTableItemsByBuildTypeSecure(ByVal majorVersion As String, ByVal minorVersion As String, ByVal impVersion As String, ByVal customerId As Integer, ByVal buildtypeId As Integer, patchesOnly As Boolean, baseOnly As Boolean, ByVal isTargetVersion As Boolean, ByVal selectedDeployments As DataTable, diamondTrustedSecurityToken As String) As DataSet

        ''' <summary>
        ''' With WebGet, a customerId or buildtypeId that is not numeric fails query-string
        ''' conversion before the operation runs, while the String version values pass through as
        ''' sent.
        ''' </summary>
        <OperationContract()> _
        <WebGet(BodyStyle:=WebMessageBodyStyle.Wrapped)> _
        Function LoadAllWebChangesForBuildProcess(ByVal majorVersion As String, ByVal minorVersion As String, ByVal impVersion As String, ByVal customerId As Integer, buildtypeId As Integer) As DataSet

        <OperationContract()> _
        <WebGet(BodyStyle:=WebMessageBodyStyle.Wrapped)> _
        Function LoadAllWebChangesForBuildProcessSecure(ByVal majorVersion As String, ByVal minorVersion As String, ByVal impVersion As String, ByVal customerId As Integer, buildtypeId As Integer, diamondTrustedSecurityToken As String) As DataSet

        ''' <summary>
        ''' All three version parts are Integer here, unlike the String versions of the other
        ''' loaders, so a query value such as 5 converts but 5a is rejected before the operation
        ''' runs.
        ''' </summary>
        <OperationContract()> _
        <WebGet(BodyStyle:=WebMessageBodyStyle.Wrapped)> _
        Function LoadComponentsToBuild(ByVal majorVersion As Integer, ByVal minorVersion As Integer, ByVal impVersion As Integer, ByVal customerId As Integer) As DataSet

        <OperationContract()> _
        <WebGet(BodyStyle:=WebMessageBodyStyle.Wrapped)> _
        Function LoadComponentsToBuildSecure(ByVal majorVersion As Integer, ByVal minorVersion As Integer, ByVal impVersion As Integer, ByVal customerId As Integer, ByVal diamondTrustedSecurityToken As String) As DataSet

        ''' <summary>
        ''' Takes no parameters and replies in JSON instead of the default XML, so a bare GET on the
        ''' operation's URL invokes it.
        ''' </summary>
        <OperationContract()> _
        <WebGet(ResponseFormat:=WebMessageFormat.Json)> _
        Function PublishScheduledDeployments() As PublishScheduledDeployments.Response


    End Interface
End Namespace
