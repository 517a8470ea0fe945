' Declares a WCF service contract in which every operation takes one request message and returns
' one response message, both taken from the nested class of the same name under
' Messages.AdditionalInterestService. Each of the twelve operations appears twice: once as a plain
' synchronous method and once as a Begin/End pair in the asynchronous programming model. WCF folds
' each pair into the same wire operation as its synchronous twin. A caller of the async form must
' call Begin first, then pass the IAsyncResult it got back to the matching End method to obtain
' the response. Members inherited from IServiceBaseWithIDisposable join every operation listed
' here.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel

Imports Diamond.Common.Services.Messages.AdditionalInterestService

Namespace Global.Diamond.Common.Services.Interfaces
''' <summary>
''' DataContractFormat makes WCF serialize the request and response types with the
''' DataContractSerializer rather than the XmlSerializer, so the message classes travel under data
''' contract rules.
''' </summary>
<ServiceContract(), DataContractFormat()> _
Public Interface IAdditionalInterestService
    Inherits IServiceBaseWithIDisposable

    ''' <summary>
    ''' Message types are nested per operation, as in CanDelete.Request and CanDelete.Response.
    ''' Adding an operation therefore means adding a message class with both nested types, plus a
    ''' synchronous, a Begin and an End member here, all sharing one base name.
    ''' </summary>
    <OperationContract()> _
    Function CanDelete(ByVal request As Messages.AdditionalInterestService.CanDelete.Request) As Messages.AdditionalInterestService.CanDelete.Response

    ''' <summary>
    ''' AsyncPattern:=True marks this Begin method and EndCanDelete as one asynchronous operation.
    ''' Its name without the Begin prefix matches CanDelete, so both forms share one action and one
    ''' pair of messages. The callback runs when the call completes, and the [object] argument comes
    ''' back unchanged as IAsyncResult.AsyncState.
    ''' </summary>
    <OperationContract(AsyncPattern:=True)> _
    Function BeginCanDelete(ByVal request As Messages.AdditionalInterestService.CanDelete.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    ''' <summary>
    ''' End methods carry no OperationContract attribute because WCF finds each one by name from its
    ''' Begin method. Renaming one half of a pair without the other breaks the pairing.
    ''' </summary>
    Function EndCanDelete(ByVal e As IAsyncResult) As Messages.AdditionalInterestService.CanDelete.Response

    <OperationContract()> _
    Function CanEdit(ByVal request As Messages.AdditionalInterestService.CanEdit.Request) As Messages.AdditionalInterestService.CanEdit.Response

    <OperationContract(AsyncPattern:=True)> _
    Function BeginCanEdit(ByVal request As Messages.AdditionalInterestService.CanEdit.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndCanEdit(ByVal e As IAsyncResult) As Messages.AdditionalInterestService.CanEdit.Response

    <OperationContract()> _
    Function LoadAIListHistory(ByVal request As Messages.AdditionalInterestService.LoadAIListHistory.Request) As Messages.AdditionalInterestService.LoadAIListHistory.Response

    <OperationContract(AsyncPattern:=True)> _
    Function BeginLoadAIListHistory(ByVal request As Messages.AdditionalInterestService.LoadAIListHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLoadAIListHistory(ByVal e As IAsyncResult) As Messages.AdditionalInterestService.LoadAIListHistory.Response

    <OperationContract()> _
    Function LoadForId(ByVal request As Messages.AdditionalInterestService.LoadForId.Request) As Messages.AdditionalInterestService.LoadForId.Response

    <OperationContract(AsyncPattern:=True)> _
    Function BeginLoadForId(ByVal request As Messages.AdditionalInterestService.LoadForId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLoadForId(ByVal e As IAsyncResult) As Messages.AdditionalInterestService.LoadForId.Response

    <OperationContract()> _
    Function LoadSingleAIHistory(ByVal request As Messages.AdditionalInterestService.LoadSingleAIHistory.Request) As Messages.AdditionalInterestService.LoadSingleAIHistory.Response

    <OperationContract(AsyncPattern:=True)> _
    Function BeginLoadSingleAIHistory(ByVal request As Messages.AdditionalInterestService.LoadSingleAIHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLoadSingleAIHistory(ByVal e As IAsyncResult) As Messages.AdditionalInterestService.LoadSingleAIHistory.Response

    <OperationContract()> _
    Function LoadAIHistory(ByVal request As Messages.AdditionalInterestService.LoadAIHistory.Request) As Messages.AdditionalInterestService.LoadAIHistory.Response

    <OperationContract(AsyncPattern:=True)> _
    Function BeginLoadAIHistory(ByVal request As Messages.AdditionalInterestService.LoadAIHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLoadAIHistory(ByVal e As IAsyncResult) As Messages.AdditionalInterestService.LoadAIHistory.Response

    <OperationContract()> _
    Function LookupLoad(ByVal request As Messages.AdditionalInterestService.LookupLoad.Request) As Messages.AdditionalInterestService.LookupLoad.Response

    <OperationContract(AsyncPattern:=True)> _
    Function BeginLookupLoad(ByVal request As Messages.AdditionalInterestService.LookupLoad.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLookupLoad(ByVal e As IAsyncResult) As Messages.AdditionalInterestService.LookupLoad.Response

    <OperationContract()> _
    Function SaveAIList(ByVal request As Messages.AdditionalInterestService.SaveAIList.Request) As Messages.AdditionalInterestService.SaveAIList.Response

    ''' <summary>
    ''' The response, or any fault raised by the service, reaches the caller only when EndSaveAIList
    ''' is called with the IAsyncResult returned here. It does not arrive when BeginSaveAIList
    ''' returns.
    ''' </summary>
    <OperationContract(AsyncPattern:=True)> _
    Function BeginSaveAIList(ByVal request As Messages.AdditionalInterestService.SaveAIList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndSaveAIList(ByVal e As IAsyncResult) As Messages.AdditionalInterestService.SaveAIList.Response

    <OperationContract()> _
    Function SaveAIListHistory(ByVal request As Messages.AdditionalInterestService.SaveAIListHistory.Request) As Messages.AdditionalInterestService.SaveAIListHistory.Response

    ''' <summary>
    ''' SaveAIListHistory has its own request and response types, separate from those of SaveAIList,
    ''' so changing one message class does not alter the other operation's wire shape.
    ''' </summary>
    <OperationContract(AsyncPattern:=True)> _
    Function BeginSaveAIListHistory(ByVal request As Messages.AdditionalInterestService.SaveAIListHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndSaveAIListHistory(ByVal e As IAsyncResult) As Messages.AdditionalInterestService.SaveAIListHistory.Response

    <OperationContract()> _
    Function CopyAndUpdateAIForABT(ByVal request As Messages.AdditionalInterestService.CopyAndUpdateAIForABT.Request) As Messages.AdditionalInterestService.CopyAndUpdateAIForABT.Response

    <OperationContract(AsyncPattern:=True)> _
    Function BeginCopyAndUpdateAIForABT(ByVal request As Messages.AdditionalInterestService.CopyAndUpdateAIForABT.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndCopyAndUpdateAIForABT(ByVal e As IAsyncResult) As Messages.AdditionalInterestService.CopyAndUpdateAIForABT.Response

    <OperationContract()> _
    Function DeleteGlobalListEntry(ByVal request As Messages.AdditionalInterestService.DeleteGlobalListEntry.Request) As Messages.AdditionalInterestService.DeleteGlobalListEntry.Response

    <OperationContract(AsyncPattern:=True)> _
    Function BeginDeleteGlobalListEntry(ByVal request As Messages.AdditionalInterestService.DeleteGlobalListEntry.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    ''' <summary>
    ''' If the operation has not finished yet, calling an End method blocks until it does, as in any
    ''' asynchronous programming model pair.
    ''' </summary>
    Function EndDeleteGlobalListEntry(ByVal e As IAsyncResult) As Messages.AdditionalInterestService.DeleteGlobalListEntry.Response

    <OperationContract()> _
    Function ValidSearchData(ByVal request As Messages.AdditionalInterestService.ValidSearchData.Request) As Messages.AdditionalInterestService.ValidSearchData.Response

    ''' <summary>
    ''' The state argument is bracketed as [object] because Object is a Visual Basic keyword, and
    ''' the brackets let it be used as a parameter name.
    ''' </summary>
    <OperationContract(AsyncPattern:=True)> _
    Function BeginValidSearchData(ByVal request As Messages.AdditionalInterestService.ValidSearchData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    ''' <summary>
    ''' This End method closes the last pair, so the twelve synchronous operations are each matched
    ''' by exactly one Begin and one End member.
    ''' </summary>
    Function EndValidSearchData(ByVal e As IAsyncResult) As Messages.AdditionalInterestService.ValidSearchData.Response

End Interface
End Namespace
