' Declares the WCF service contract for system email work: listing, checking, saving and deleting
' server and configuration records, suggesting addresses, listing available users, loading data
' for execution, sending a message and DecryptPassword. Each of its twelve operations appears as a
' synchronous method plus a Begin/End pair in the asynchronous programming model, which WCF binds
' to one operation name. Every operation exchanges its own Request and Response types from
' Messages.SystemEmailService. The contract declares no shared state, and no method depends on
' another having been called first.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Messages.SystemEmailService

Namespace Global.Diamond.Common.Services.Interfaces
    ''' <summary>
    ''' DataContractFormat selects the DataContractSerializer for every message in this contract.
    ''' Request and Response types added here must therefore be data-contract serializable.
    ''' Inheriting IServiceBaseWithIDisposable brings that interface's members into every
    ''' implementation.
    ''' </summary>
    <System.ServiceModel.ServiceContract(), System.ServiceModel.DataContractFormat()> _
    Public Interface ISystemEmailService
        Inherits Diamond.Common.Services.Interfaces.IServiceBaseWithIDisposable

#Region "DecryptPassword"
        <System.ServiceModel.OperationContract()> _
Function DecryptPassword(ByVal request As DecryptPassword.Request) As DecryptPassword.Response
        ''' <summary>
        ''' AsyncPattern:=True pairs this method with EndDecryptPassword. The callback fires when
        ''' the call finishes, and [object] comes back as IAsyncResult.AsyncState so the caller can
        ''' match the completion to its request.
        ''' </summary>
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginDecryptPassword(ByVal request As DecryptPassword.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        ''' <summary>
        ''' Takes the IAsyncResult from BeginDecryptPassword and returns the Response. Errors from
        ''' the call surface here.
        ''' </summary>
        Function EndDecryptPassword(ByVal e As IAsyncResult) As DecryptPassword.Response
#End Region

#Region "DeleteConfiguration"
        ''' <summary>
        ''' DeleteConfiguration and DeleteServer are distinct operations with distinct messages, so
        ''' removing each kind of record goes through its own contract member.
        ''' </summary>
        <System.ServiceModel.OperationContract()> _
        Function DeleteConfiguration(ByVal request As DeleteConfiguration.Request) As DeleteConfiguration.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginDeleteConfiguration(ByVal request As DeleteConfiguration.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndDeleteConfiguration(ByVal e As IAsyncResult) As DeleteConfiguration.Response

#End Region

#Region "DeleteServer"
        <System.ServiceModel.OperationContract()> _
Function DeleteServer(ByVal request As DeleteServer.Request) As DeleteServer.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginDeleteServer(ByVal request As DeleteServer.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndDeleteServer(ByVal e As IAsyncResult) As DeleteServer.Response
#End Region

#Region "DoesServerExist"
        ''' <summary>
        ''' Like every other member, the answer travels inside the Response message rather than as a
        ''' bare return value, so fields can be added to it without changing the signature.
        ''' </summary>
        <System.ServiceModel.OperationContract()> _
Function DoesServerExist(ByVal request As DoesServerExist.Request) As DoesServerExist.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginDoesServerExist(ByVal request As DoesServerExist.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndDoesServerExist(ByVal e As IAsyncResult) As DoesServerExist.Response
#End Region

#Region "GetSuggestedEmailAddresses"
        ''' <summary>
        ''' The Begin and End methods below must keep the exact GetSuggestedEmailAddresses name
        ''' after their prefixes, or WCF won't treat them as the asynchronous form of this
        ''' operation.
        ''' </summary>
        <System.ServiceModel.OperationContract()> _
Function GetSuggestedEmailAddresses(ByVal request As GetSuggestedEmailAddresses.Request) As GetSuggestedEmailAddresses.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginGetSuggestedEmailAddresses(ByVal request As GetSuggestedEmailAddresses.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndGetSuggestedEmailAddresses(ByVal e As IAsyncResult) As GetSuggestedEmailAddresses.Response
#End Region

#Region "LoadAvailableUserList"
        <System.ServiceModel.OperationContract()> _
Function LoadAvailableUserList(ByVal request As LoadAvailableUserList.Request) As LoadAvailableUserList.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginLoadAvailableUserList(ByVal request As LoadAvailableUserList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndLoadAvailableUserList(ByVal e As IAsyncResult) As LoadAvailableUserList.Response
#End Region

#Region "LoadConfigurationList"
        ''' <summary>
        ''' LoadConfigurationList and LoadServerList each return their list inside a Response type
        ''' of their own, so changing one list's shape doesn't touch the other.
        ''' </summary>
        <System.ServiceModel.OperationContract()> _
Function LoadConfigurationList(ByVal request As LoadConfigurationList.Request) As LoadConfigurationList.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginLoadConfigurationList(ByVal request As LoadConfigurationList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndLoadConfigurationList(ByVal e As IAsyncResult) As LoadConfigurationList.Response
#End Region

#Region "LoadForExecution"
        <System.ServiceModel.OperationContract()> _
Function LoadForExecution(ByVal request As LoadForExecution.Request) As LoadForExecution.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginLoadForExecution(ByVal request As LoadForExecution.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndLoadForExecution(ByVal e As IAsyncResult) As LoadForExecution.Response
#End Region

#Region "LoadServerList"
        <System.ServiceModel.OperationContract()> _
Function LoadServerList(ByVal request As LoadServerList.Request) As LoadServerList.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginLoadServerList(ByVal request As LoadServerList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndLoadServerList(ByVal e As IAsyncResult) As LoadServerList.Response
#End Region

#Region "SaveConfiguration"
        ''' <summary>
        ''' Save and delete operations come in matching pairs for configurations and servers, each
        ''' with separate Request and Response types.
        ''' </summary>
        <System.ServiceModel.OperationContract()> _
      Function SaveConfiguration(ByVal request As SaveConfiguration.Request) As SaveConfiguration.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginSaveConfiguration(ByVal request As SaveConfiguration.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndSaveConfiguration(ByVal e As IAsyncResult) As SaveConfiguration.Response
#End Region

#Region "SaveServer"
        <System.ServiceModel.OperationContract()> _
Function SaveServer(ByVal request As SaveServer.Request) As SaveServer.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginSaveServer(ByVal request As SaveServer.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndSaveServer(ByVal e As IAsyncResult) As SaveServer.Response
#End Region

#Region "SendMessage"
        ''' <summary>
        ''' SendMessage follows the same three-method pattern. A client may call it synchronously or
        ''' through BeginSendMessage and EndSendMessage, and WCF dispatches both to one operation.
        ''' </summary>
        <System.ServiceModel.OperationContract()> _
Function SendMessage(ByVal request As SendMessage.Request) As SendMessage.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginSendMessage(ByVal request As SendMessage.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndSendMessage(ByVal e As IAsyncResult) As SendMessage.Response
#End Region

    End Interface

End Namespace
