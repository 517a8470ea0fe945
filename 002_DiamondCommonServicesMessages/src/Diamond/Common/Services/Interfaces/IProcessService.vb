' Declares a WCF service contract in which each operation takes one request type from
' Messages.ProcessService and returns the matching response type. LoadAllXSLMaps is the exception,
' since it takes no request. Each operation appears three times: a synchronous method, a Begin
' method marked AsyncPattern:=True that starts the same exchange and returns an IAsyncResult, and
' an End method that takes that IAsyncResult and yields the response. A caller must hand the
' IAsyncResult from a Begin call to the End method with the same name. The last Begin argument
' comes back to the callback as AsyncState.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.ProcessService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' DataContractFormat makes WCF serialize the Request and Response types with the
    ''' DataContractSerializer, so their data contract shape decides what goes over the wire. No
    ''' SessionMode, IsInitiating or IsTerminating is set, so the contract itself enforces no order
    ''' between calls.
    ''' </summary>
    <ServiceContract>
    <DataContractFormat>
    Public Interface IProcessService
        Inherits IServiceBaseWithIDisposable

        ''' <summary>
        ''' Operation names on the wire come from the synchronous method names. Renaming
        ''' SaveXSLMapToFile, or any sync method here, changes its action and breaks clients built
        ''' against the old name, and its Begin/End pair must be renamed to match.
        ''' </summary>
        <OperationContract> Function SaveXSLMapToFile(ByVal request As SaveXSLMapToFile.Request) As SaveXSLMapToFile.Response
        ''' <summary>
        ''' AsyncPattern:=True makes this Begin method and the End method after it one asynchronous
        ''' form of the SaveXSLMapToFile operation, not a separate BeginSaveXSLMapToFile operation.
        ''' The callback runs when the call completes.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> Function BeginSaveXSLMapToFile(ByVal request As SaveXSLMapToFile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' End methods carry no OperationContract because WCF finds each one from its Begin
        ''' method's name with End in place of Begin. Its return type must match the synchronous
        ''' method's response type.
        ''' </summary>
        Function EndSaveXSLMapToFile(ByVal e As IAsyncResult) As SaveXSLMapToFile.Response

        <OperationContract> Function DeleteXSLMap(ByVal request As DeleteXSLMap.Request) As DeleteXSLMap.Response
        <OperationContract(AsyncPattern:=True)> Function BeginDeleteXSLMap(ByVal request As DeleteXSLMap.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndDeleteXSLMap(ByVal e As IAsyncResult) As DeleteXSLMap.Response

        <OperationContract> Function SaveXSLMapsVersion(ByVal request As SaveXSLMapsVersion.Request) As SaveXSLMapsVersion.Response
        <OperationContract(AsyncPattern:=True)> Function BeginSaveXSLMapsVersion(ByVal request As SaveXSLMapsVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSaveXSLMapsVersion(ByVal e As IAsyncResult) As SaveXSLMapsVersion.Response

        <OperationContract> Function LoadXSLMapFromFile(ByVal request As LoadXSLMapFromFile.Request) As LoadXSLMapFromFile.Response
        <OperationContract(AsyncPattern:=True)> Function BeginLoadXSLMapFromFile(ByVal request As LoadXSLMapFromFile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadXSLMapFromFile(ByVal e As IAsyncResult) As LoadXSLMapFromFile.Response

        <OperationContract> Function SaveXSLMap(ByVal request As SaveXSLMap.Request) As SaveXSLMap.Response
        <OperationContract(AsyncPattern:=True)> Function BeginSaveXSLMap(ByVal request As SaveXSLMap.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSaveXSLMap(ByVal e As IAsyncResult) As SaveXSLMap.Response

        <OperationContract> Function LoadXSLMapFromTable(ByVal request As LoadXSLMapFromTable.Request) As LoadXSLMapFromTable.Response
        <OperationContract(AsyncPattern:=True)> Function BeginLoadXSLMapFromTable(ByVal request As LoadXSLMapFromTable.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadXSLMapFromTable(ByVal e As IAsyncResult) As LoadXSLMapFromTable.Response

        ''' <summary>
        ''' LoadAllXSLMaps takes no request message, so BeginLoadAllXSLMaps has only the callback
        ''' and state parameters. Adding a request later changes all three signatures together.
        ''' </summary>
        <OperationContract> Function LoadAllXSLMaps() As LoadAllXSLMaps.Response
        <OperationContract(AsyncPattern:=True)> Function BeginLoadAllXSLMaps(ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadAllXSLMaps(ByVal e As IAsyncResult) As LoadAllXSLMaps.Response

        <OperationContract> Function ExecuteUpload(ByVal request As ExecuteUpload.Request) As ExecuteUpload.Response
        <OperationContract(AsyncPattern:=True)> Function BeginExecuteUpload(ByVal request As ExecuteUpload.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndExecuteUpload(ByVal e As IAsyncResult) As ExecuteUpload.Response

        <OperationContract> Function ExecutePeoplesoft(ByVal request As ExecutePeoplesoft.Request) As ExecutePeoplesoft.Response
        <OperationContract(AsyncPattern:=True)> Function BeginExecutePeoplesoft(ByVal request As ExecutePeoplesoft.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndExecutePeoplesoft(ByVal e As IAsyncResult) As ExecutePeoplesoft.Response

        ''' <summary>
        ''' The four BatchEndorsements operations each use their own request and response types. A
        ''' caller that feeds one call's results into the next must copy the values across itself,
        ''' because nothing here links or orders the calls.
        ''' </summary>
        <OperationContract> Function BatchEndorsementsLoadCompanyStateLob(ByVal request As BatchEndorsementsLoadCompanyStateLob.Request) As BatchEndorsementsLoadCompanyStateLob.Response
        <OperationContract(AsyncPattern:=True)> Function BeginBatchEndorsementsLoadCompanyStateLob(ByVal request As BatchEndorsementsLoadCompanyStateLob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndBatchEndorsementsLoadCompanyStateLob(ByVal e As IAsyncResult) As BatchEndorsementsLoadCompanyStateLob.Response

        <OperationContract> Function BatchEndorsementsLoadPolicies(ByVal request As BatchEndorsementsLoadPolicies.Request) As BatchEndorsementsLoadPolicies.Response
        <OperationContract(AsyncPattern:=True)> Function BeginBatchEndorsementsLoadPolicies(ByVal request As BatchEndorsementsLoadPolicies.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndBatchEndorsementsLoadPolicies(ByVal e As IAsyncResult) As BatchEndorsementsLoadPolicies.Response

        <OperationContract> Function BatchEndorsementsLoadRatingVersion(ByVal request As BatchEndorsementsLoadRatingVersion.Request) As BatchEndorsementsLoadRatingVersion.Response
        <OperationContract(AsyncPattern:=True)> Function BeginBatchEndorsementsLoadRatingVersion(ByVal request As BatchEndorsementsLoadRatingVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndBatchEndorsementsLoadRatingVersion(ByVal e As IAsyncResult) As BatchEndorsementsLoadRatingVersion.Response

        <OperationContract> Function BatchEndorsementsProcessEndorsement(ByVal request As BatchEndorsementsProcessEndorsement.Request) As BatchEndorsementsProcessEndorsement.Response
        <OperationContract(AsyncPattern:=True)> Function BeginBatchEndorsementsProcessEndorsement(ByVal request As BatchEndorsementsProcessEndorsement.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndBatchEndorsementsProcessEndorsement(ByVal e As IAsyncResult) As BatchEndorsementsProcessEndorsement.Response

    End Interface

End Namespace
