Imports Diamond.Common.Services.Messages
Imports System
Imports System.Web
Imports System.Web.Caching
Imports System.ServiceModel
Imports System.Linq
Imports System.ServiceModel.Activation
Imports Ralrolor.RuleEngine.Common
Imports Diamond.Common.Services.Messages.CLMClassData
Imports Diamond.Common.Objects.Clients
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' Service to interact with CLM data.
    ''' </summary>
    <ServiceContract()>
    <DataContractFormat()>
    Public Interface ICLMClassService
        Inherits IServiceBaseWithIDisposable

        ''' <summary>
        ''' Takes a request and searches for matching CLM data
        ''' </summary>
        ''' <param name="request">Controls the behavior of the search</param>
        ''' <returns>The CLM data from the search requested</returns>
        <OperationContract()>
        Function DoSearch(request As DoSearch.Request) As DoSearch.Response

        ''' <summary>
        ''' Takes a request and searches for matching CLM data
        ''' </summary>
        ''' <param name="request">Controls the behavior of the search</param>
        ''' <param name="callback">Called when the search completes</param>
        ''' <param name="object">User state passed to the callback</param>
        ''' <returns>The status of the asynchronous operation</returns>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDoSearch(request As DoSearch.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Completes a search for matching CLM data
        ''' </summary>
        ''' <param name="e">The status of the asynchronous operation</param>
        ''' <returns>The CLM data</returns>
        Function EndDoSearch(e As IAsyncResult) As DoSearch.Response

    End Interface
End Namespace
