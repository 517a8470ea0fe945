' Declares the WCF contract for globally stored additional interest lists: checking whether lists
' can be deleted or edited, deleting, loading, loading history entries, looking up, and saving
' current and history copies. Every operation comes as a synchronous method plus a Begin/End pair
' marked AsyncPattern, so clients can call either. The End methods carry no attribute because WCF
' pairs them with their Begin by name. A request type written partly qualified or fully qualified
' names the same class through the Imports.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.GlobalAdditionalInterestListManagementService

Namespace Global.Diamond.Common.Services.Interfaces
	<ServiceContract()>
	<ServiceModel.DataContractFormat()>
	Public Interface IGlobalAdditionalInterestListManagementService
		Inherits IServiceBaseWithIDisposable

		''' <summary>
		''' Answers with four separate counts for the given list ids rather than a single Boolean.
		''' </summary>
		<OperationContract()>
		Function CanDelete(ByVal request As CanDelete.Request) As CanDelete.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginCanDelete(ByVal request As Messages.GlobalAdditionalInterestListManagementService.CanDelete.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		Function EndCanDelete(ByVal e As IAsyncResult) As CanDelete.Response

        ''' <summary>
        ''' The request carries its ids in GlobalStoredListIds, not in the IdsForGloballyStoredLists
        ''' member that CanDelete uses, so the two messages do not share a wire shape.
        ''' </summary>
        <OperationContract()>
        Function CanEdit(ByVal request As CanEdit.Request) As CanEdit.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCanEdit(ByVal request As CanEdit.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndCanEdit(ByVal e As IAsyncResult) As CanEdit.Response

		<OperationContract()>
		Function Delete(ByVal request As Delete.Request) As Delete.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginDelete(ByVal request As Messages.GlobalAdditionalInterestListManagementService.Delete.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		Function EndDelete(ByVal e As IAsyncResult) As Delete.Response

		''' <summary>
		''' Load, LoadHistoryEntries and LoadHistoryEntriesForListId all return GlobalLists and
		''' GlobalInterests. They select by SystemKey and ListIds, by a Decimal ChangeId, or by
		''' ListIds alone.
		''' </summary>
		<OperationContract()>
		Function Load(ByVal request As Load.Request) As Load.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginLoad(ByVal request As Messages.GlobalAdditionalInterestListManagementService.Load.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		Function EndLoad(ByVal e As IAsyncResult) As Load.Response

		<OperationContract()>
		Function LoadHistoryEntries(ByVal request As LoadHistoryEntries.Request) As LoadHistoryEntries.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginLoadHistoryEntries(ByVal request As Messages.GlobalAdditionalInterestListManagementService.LoadHistoryEntries.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		Function EndLoadHistoryEntries(ByVal e As IAsyncResult) As LoadHistoryEntries.Response

        <OperationContract()>
        Function LoadHistoryEntriesForListId(ByVal request As LoadHistoryEntriesForListId.Request) As LoadHistoryEntriesForListId.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadHistoryEntriesForListId(ByVal request As LoadHistoryEntriesForListId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadHistoryEntriesForListId(ByVal e As IAsyncResult) As LoadHistoryEntriesForListId.Response

		''' <summary>
		''' Searches by system key, list id and description, with an optional wildcard, and returns
		''' Items plus a separate ListRecordCount.
		''' </summary>
		<OperationContract()>
		Function Lookup(ByVal request As Lookup.Request) As Lookup.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginLookup(ByVal request As Messages.GlobalAdditionalInterestListManagementService.Lookup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		Function EndLookup(ByVal e As IAsyncResult) As Lookup.Response

		''' <summary>
		''' Save and SaveHistory send the same three inputs. Save answers with GlobalList and
		''' SaveHistory answers with SavedCopy.
		''' </summary>
		<OperationContract()>
		Function Save(ByVal request As Save.Request) As Save.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginSave(ByVal request As Messages.GlobalAdditionalInterestListManagementService.Save.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		Function EndSave(ByVal e As IAsyncResult) As Save.Response

		<OperationContract()>
		Function SaveHistory(ByVal request As SaveHistory.Request) As SaveHistory.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginSaveHistory(ByVal request As Messages.GlobalAdditionalInterestListManagementService.SaveHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		Function EndSaveHistory(ByVal e As IAsyncResult) As SaveHistory.Response
	End Interface
End Namespace
