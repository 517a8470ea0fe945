' Declares the WCF service contract for the policy service: client records, policy images, rating
' and issuing, quote life-cycle moves, searches, audits, inspections, filings, fraud-prevention
' lists, promos and related lookups. Each operation takes exactly one Request and returns exactly
' one Response, and both types are nested under a per-operation name in the PolicyService message
' namespace. Most operations are declared twice: a synchronous method, and a Begin/End pair in the
' asynchronous programming model that WCF folds into the same operation. When both forms exist,
' WCF runs the synchronous method on the service side. The async form is for callers that must not
' block. A few operations have only the synchronous form. Renaming a method changes the operation
' name on the wire, so every client must be changed along with it.
Imports Diamond.Common.Services.Messages
Namespace Global.Diamond.Common.Services.Interfaces

	''' <summary>
	''' The contract has no Name or Namespace, so WCF takes its name from the interface and uses its
	''' default namespace. DataContractFormat selects DataContractSerializer for every Request and
	''' Response type declared here. If the inherited base interface declares operation contracts,
	''' those operations become part of this contract too.
	''' </summary>
	<System.ServiceModel.ServiceContract(), System.ServiceModel.DataContractFormat()> _
	Public Interface IPolicyService
		Inherits Diamond.Common.Services.Interfaces.IServiceBaseWithIDisposable

		'SaveClient
		<System.ServiceModel.OperationContract()> _
		Function SaveClient(ByVal request As PolicyService.SaveClient.Request) As PolicyService.SaveClient.Response

		''' <summary>
		''' AsyncPattern tells WCF that this method and EndSaveClient together form one asynchronous
		''' operation. The operation name comes from the method name with "Begin" removed, which
		''' makes it SaveClient, the same operation as the synchronous method above.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
	    Function BeginSaveClient(ByVal request As PolicyService.SaveClient.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This carries no OperationContract attribute, because WCF finds the End method by its
		''' name. Call it once, passing the IAsyncResult that BeginSaveClient returned, to get the
		''' Response. Any fault from the service is thrown here.
		''' </summary>
		Function EndSaveClient(ByVal e As IAsyncResult) As PolicyService.SaveClient.Response

		'SaveClientInfo
		<System.ServiceModel.OperationContract()> _
		Function SaveClientInfo(ByVal request As PolicyService.SaveClientInfo.Request) As PolicyService.SaveClientInfo.Response

		''' <summary>
		''' The Request type must be the same one the synchronous SaveClientInfo takes. WCF checks
		''' that the two forms of one operation match, and fails to load the contract if they
		''' differ.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
	    Function BeginSaveClientInfo(ByVal request As PolicyService.SaveClientInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' The return type has to equal the Response type of the synchronous SaveClientInfo for the
		''' pairing to be accepted.
		''' </summary>
		Function EndSaveClientInfo(ByVal e As IAsyncResult) As PolicyService.SaveClientInfo.Response

		'SaveClientConversation
		<System.ServiceModel.OperationContract()> _
		Function SaveClientConversation(ByVal request As PolicyService.SaveClientConversation.Request) As PolicyService.SaveClientConversation.Response

		''' <summary>
		''' The callback runs when the call completes, and the [object] argument comes back to it
		''' through IAsyncResult.AsyncState. That is how a caller links the completion to its own
		''' context.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
	    Function BeginSaveClientConversation(ByVal request As PolicyService.SaveClientConversation.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This blocks if the call has not finished yet. Pass only the IAsyncResult from
		''' BeginSaveClientConversation; a result from any other Begin call is not valid here.
		''' </summary>
		Function EndSaveClientConversation(ByVal e As IAsyncResult) As PolicyService.SaveClientConversation.Response

		'Transfer Policy to Client
		<System.ServiceModel.OperationContract()> _
		Function TransferPolicyToClient(ByVal request As PolicyService.TransferPolicyToClient.Request) As PolicyService.TransferPolicyToClient.Response

		''' <summary>
		''' Removing "Begin" gives TransferPolicyToClient, so this pair and the synchronous method
		''' share one default Action and one message shape.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginTransferPolicyToClient(ByVal request As PolicyService.TransferPolicyToClient.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' Call this exactly once per BeginTransferPolicyToClient, from the callback or later.
		''' Until it is called, the Response and any error stay unread.
		''' </summary>
		Function EndTransferPolicyToClient(ByVal e As IAsyncResult) As PolicyService.TransferPolicyToClient.Response

		'LoadImage
		<System.ServiceModel.OperationContract()> _
		Function LoadImage(ByVal request As PolicyService.LoadImage.Request) As PolicyService.LoadImage.Response

		''' <summary>
		''' For LoadImage, the async pair sends the same LoadImage.Request message as the
		''' synchronous method. Only the way the caller waits for the reply differs.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
	    Function BeginLoadImage(ByVal request As PolicyService.LoadImage.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' WCF matches this to BeginLoadImage by swapping the prefix on the method name. Renaming
		''' one of the pair without the other breaks contract loading.
		''' </summary>
		Function EndLoadImage(ByVal e As IAsyncResult) As PolicyService.LoadImage.Response

		'LoadImagesByPolicyNumber
		<System.ServiceModel.OperationContract()> _
		Function LoadImagesByPolicyNumber(ByVal request As PolicyService.LoadImagesByPolicyNumber.Request) As PolicyService.LoadImagesByPolicyNumber.Response

		''' <summary>
		''' The last two parameters must be AsyncCallback and Object, in that order. WCF requires
		''' that shape for a method marked AsyncPattern.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
	    Function BeginLoadImagesByPolicyNumber(ByVal request As PolicyService.LoadImagesByPolicyNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns the LoadImagesByPolicyNumber.Response only after the reply has arrived, and
		''' rethrows communication or fault exceptions raised during the call.
		''' </summary>
		Function EndLoadImagesByPolicyNumber(ByVal e As IAsyncResult) As PolicyService.LoadImagesByPolicyNumber.Response

		'LoadClient
		<System.ServiceModel.OperationContract()> _
		Function LoadClient(ByVal request As PolicyService.LoadClient.Request) As PolicyService.LoadClient.Response

		''' <summary>
		''' The derived operation name LoadClient equals the synchronous method's name, so both
		''' share one contract operation. The obsolete LoadDetail points callers to this operation.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
	    Function BeginLoadClient(ByVal request As PolicyService.LoadClient.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This ends a LoadClient call started by BeginLoadClient. It is the only way to get the
		''' Response out of the asynchronous form.
		''' </summary>
		Function EndLoadClient(ByVal e As IAsyncResult) As PolicyService.LoadClient.Response

		'DeleteClient
		<System.ServiceModel.OperationContract(Name:="DeleteClient")> _
		Function DeleteClient(ByVal request As PolicyService.DeleteClient.Request) As PolicyService.DeleteClient.Response

		''' <summary>
		''' The synchronous DeleteClient sets Name to "DeleteClient" explicitly. This Begin method
		''' sets no Name, but its derived name is also DeleteClient, so the two still pair. Changing
		''' Name on only one of them would turn them into separate operations.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
	    Function BeginDeleteClient(ByVal request As PolicyService.DeleteClient.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' The End method needs no Name: WCF finds it from the Begin method's name, not from the
		''' operation name.
		''' </summary>
		Function EndDeleteClient(ByVal e As IAsyncResult) As PolicyService.DeleteClient.Response

		'LoadPolicyDetail
		<System.ServiceModel.OperationContract(Name:="LoadPolicyDetail")> _
		Function LoadPolicyDetail(ByVal request As PolicyService.LoadPolicyDetail.Request) As PolicyService.LoadPolicyDetail.Response

		''' <summary>
		''' As with DeleteClient, the synchronous LoadPolicyDetail gives an explicit Name equal to
		''' its method name. This Begin method reaches the same name by removing the prefix.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
	    Function BeginLoadPolicyDetail(ByVal request As PolicyService.LoadPolicyDetail.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns the same LoadPolicyDetail.Response type as the synchronous method, which
		''' the pairing check requires.
		''' </summary>
		Function EndLoadPolicyDetail(ByVal e As IAsyncResult) As PolicyService.LoadPolicyDetail.Response

		'AcquirePendingImage
		<System.ServiceModel.OperationContract()> _
		Function AcquirePendingImage(ByVal request As PolicyService.AcquirePendingImage.Request) As PolicyService.AcquirePendingImage.Response

		''' <summary>
		''' The AcquirePendingImage pair and the synchronous method form one operation. A client may
		''' use either form against the same endpoint.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
	    Function BeginAcquirePendingImage(ByVal request As PolicyService.AcquirePendingImage.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' Call this once with the IAsyncResult returned by BeginAcquirePendingImage. Faults from
		''' the service surface here, not in the Begin call.
		''' </summary>
		Function EndAcquirePendingImage(ByVal e As IAsyncResult) As PolicyService.AcquirePendingImage.Response

		'LoadMiscPolicyStatic
		<System.ServiceModel.OperationContract()> _
		Function LoadMiscPolicyStatic(ByVal request As PolicyService.LoadMiscPolicyStatic.Request) As PolicyService.LoadMiscPolicyStatic.Response

		''' <summary>
		''' The Request type is the LoadMiscPolicyStatic one, the same type the synchronous method
		''' uses, so the message on the wire is identical.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
	    Function BeginLoadMiscPolicyStatic(ByVal request As PolicyService.LoadMiscPolicyStatic.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This blocks until the LoadMiscPolicyStatic reply arrives if the call is still pending.
		''' </summary>
		Function EndLoadMiscPolicyStatic(ByVal e As IAsyncResult) As PolicyService.LoadMiscPolicyStatic.Response

		' GetClientPolicies
		<System.ServiceModel.OperationContract()> _
		Function GetClientPolicies(ByVal request As PolicyService.GetClientPolicies.Request) As PolicyService.GetClientPolicies.Response

		''' <summary>
		''' The extra leading space in the indentation has no effect. VB ignores leading whitespace,
		''' and WCF pairs the methods by name alone.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		 Function BeginGetClientPolicies(ByVal request As PolicyService.GetClientPolicies.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes GetClientPolicies and hands back its Response. Each IAsyncResult may be
		''' passed to it only once.
		''' </summary>
		Function EndGetClientPolicies(ByVal e As IAsyncResult) As PolicyService.GetClientPolicies.Response

		' LookupUnderlyingPolicies
		<System.ServiceModel.OperationContract()> _
		Function LookupUnderlyingPolicies(ByVal request As PolicyService.LookupUnderlyingPolicies.Request) As PolicyService.LookupUnderlyingPolicies.Response

		''' <summary>
		''' The callback may run on a thread other than the caller's. Code it passes must not assume
		''' the calling thread.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		 Function BeginLookupUnderlyingPolicies(ByVal request As PolicyService.LookupUnderlyingPolicies.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns the LookupUnderlyingPolicies.Response matching the request sent through
		''' BeginLookupUnderlyingPolicies.
		''' </summary>
		Function EndLookupUnderlyingPolicies(ByVal e As IAsyncResult) As PolicyService.LookupUnderlyingPolicies.Response

		' ImportUnderlyingPolicies
		<System.ServiceModel.OperationContract()> _
		Function ImportUnderlyingPolicies(ByVal request As PolicyService.ImportUnderlyingPolicies.Request) As PolicyService.ImportUnderlyingPolicies.Response

		''' <summary>
		''' For ImportUnderlyingPolicies, the [object] state is not sent to the service. It is
		''' stored only on the caller's side in the returned IAsyncResult.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		 Function BeginImportUnderlyingPolicies(ByVal request As PolicyService.ImportUnderlyingPolicies.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' An exception thrown while ImportUnderlyingPolicies runs reaches an async caller only
		''' when this method is called.
		''' </summary>
		Function EndImportUnderlyingPolicies(ByVal e As IAsyncResult) As PolicyService.ImportUnderlyingPolicies.Response

		'GetPolicySummary
		<System.ServiceModel.OperationContract()> _
		Function GetPolicySummary(ByVal request As PolicyService.GetPolicySummary.Request) As PolicyService.GetPolicySummary.Response

		''' <summary>
		''' The operation name derived from this method is GetPolicySummary, matching the
		''' synchronous declaration above it.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
	 Function BeginGetPolicySummary(ByVal request As PolicyService.GetPolicySummary.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This ends the call and returns the GetPolicySummary.Response. It waits if the reply has
		''' not yet arrived.
		''' </summary>
		Function EndGetPolicySummary(ByVal e As IAsyncResult) As PolicyService.GetPolicySummary.Response

		'GetPolicyHistory
		<System.ServiceModel.OperationContract()> _
		Function GetPolicyHistory(ByVal request As PolicyService.GetPolicyHistory.Request) As PolicyService.GetPolicyHistory.Response

		''' <summary>
		''' This shares the GetPolicyHistory operation. Changing the Request type here without
		''' changing it on the synchronous method would make the contract fail to load.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
	 Function BeginGetPolicyHistory(ByVal request As PolicyService.GetPolicyHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' Pass the IAsyncResult from BeginGetPolicyHistory exactly once to get the history
		''' Response.
		''' </summary>
		Function EndGetPolicyHistory(ByVal e As IAsyncResult) As PolicyService.GetPolicyHistory.Response

		' PolicyHasOOSCancelReinstate
		<System.ServiceModel.OperationContract()> _
		Function PolicyHasOOSCancelReinstate(ByVal request As PolicyService.PolicyHasOOSCancelReinstate.Request) As PolicyService.PolicyHasOOSCancelReinstate.Response

		''' <summary>
		''' The method name after "Begin" must spell PolicyHasOOSCancelReinstate exactly, including
		''' case in the operation name, to pair with the synchronous method.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		 Function BeginPolicyHasOOSCancelReinstate(ByVal request As PolicyService.PolicyHasOOSCancelReinstate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes PolicyHasOOSCancelReinstate and returns its Response type.
		''' </summary>
		Function EndPolicyHasOOSCancelReinstate(ByVal e As IAsyncResult) As PolicyService.PolicyHasOOSCancelReinstate.Response

		'LoadTransactions
		<System.ServiceModel.OperationContract()> _
		Function LoadTransactions(ByVal request As PolicyService.LoadTransactions.Request) As PolicyService.LoadTransactions.Response

		''' <summary>
		''' The async form of LoadTransactions; the Request is the same LoadTransactions.Request the
		''' synchronous method takes.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
	    Function BeginLoadTransactions(ByVal request As PolicyService.LoadTransactions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns the LoadTransactions.Response, and throws here if the call failed.
		''' </summary>
		Function EndLoadTransactions(ByVal e As IAsyncResult) As PolicyService.LoadTransactions.Response

		' LoadDetail
		<Obsolete("Use the LoadClient method instead.  This method will be removed from the system in the 526 release.")>
		<System.ServiceModel.OperationContract()>
		Function LoadDetail(ByVal request As PolicyService.LoadDetail.Request) As PolicyService.LoadDetail.Response

		''' <summary>
		''' Only the synchronous LoadDetail carries the Obsolete attribute. Callers using this
		''' Begin/End pair get no compiler warning pointing them to LoadClient.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		 Function BeginLoadDetail(ByVal request As PolicyService.LoadDetail.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This ends a LoadDetail call and returns the same Response type as the obsolete
		''' synchronous method.
		''' </summary>
		Function EndLoadDetail(ByVal e As IAsyncResult) As PolicyService.LoadDetail.Response

		' Rate
		<System.ServiceModel.OperationContract()> _
		Function Rate(ByVal request As PolicyService.Rate.Request) As PolicyService.Rate.Response

		''' <summary>
		''' Removing "Begin" gives Rate, which pairs this method with the synchronous Rate
		''' operation.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		 Function BeginRate(ByVal request As PolicyService.Rate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns the Rate.Response. The call must be ended here to collect the result or any
		''' fault.
		''' </summary>
		Function EndRate(ByVal e As IAsyncResult) As PolicyService.Rate.Response

		'RateOnly
		<System.ServiceModel.OperationContract()> _
		Function RateOnly(ByVal request As PolicyService.RateOnly.Request) As PolicyService.RateOnly.Response

		''' <summary>
		''' RateOnly is its own operation, separate from Rate. It has its own Request and Response
		''' types and its own Begin/End pair.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginRateOnly(ByVal request As PolicyService.RateOnly.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' Call this once with the IAsyncResult from BeginRateOnly.
		''' </summary>
		Function EndRateOnly(ByVal e As IAsyncResult) As PolicyService.RateOnly.Response

		' Issue
		<System.ServiceModel.OperationContract()> _
		Function Issue(ByVal request As PolicyService.Issue.Request) As PolicyService.Issue.Response

		''' <summary>
		''' This pairs with Issue by name. The request and reply messages are those of Issue.Request
		''' and Issue.Response.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		 Function BeginIssue(ByVal request As PolicyService.Issue.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns the Issue.Response, and raises any service fault on the calling thread at
		''' this point.
		''' </summary>
		Function EndIssue(ByVal e As IAsyncResult) As PolicyService.Issue.Response

		' IssueByPolicyId
		<System.ServiceModel.OperationContract()> _
		Function IssueByPolicyId(ByVal request As PolicyService.IssueByPolicyId.Request) As PolicyService.IssueByPolicyId.Response

		''' <summary>
		''' IssueByPolicyId is an operation separate from Issue, with distinct message types. The
		''' two pairs must not be mixed.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		 Function BeginIssueByPolicyId(ByVal request As PolicyService.IssueByPolicyId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' End IssueByPolicyId here, with the IAsyncResult that BeginIssueByPolicyId returned.
		''' </summary>
		Function EndIssueByPolicyId(ByVal e As IAsyncResult) As PolicyService.IssueByPolicyId.Response

		' Binder
		<System.ServiceModel.OperationContract(Name:="Binder")> _
		Function Binder(ByVal request As PolicyService.Binder.Request) As PolicyService.Binder.Response

		''' <summary>
		''' The synchronous Binder sets Name to "Binder" explicitly. This method derives the same
		''' name, so the pair and the synchronous method remain one operation.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		 Function BeginBinder(ByVal request As PolicyService.Binder.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes the Binder operation and returns Binder.Response.
		''' </summary>
		Function EndBinder(ByVal e As IAsyncResult) As PolicyService.Binder.Response

		'LoadValidation
		<System.ServiceModel.OperationContract()> _
		Function LoadValidation(ByVal request As PolicyService.LoadValidation.Request) As PolicyService.LoadValidation.Response

		''' <summary>
		''' This is the async entry for LoadValidation. The request message matches the synchronous
		''' form.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadValidation(ByVal request As PolicyService.LoadValidation.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadValidation.Response once the reply has been received.
		''' </summary>
		Function EndLoadValidation(ByVal e As IAsyncResult) As PolicyService.LoadValidation.Response

		' SubmitApplication An application is an Application or Quote that will be rated
		<System.ServiceModel.OperationContract()> _
		Function SubmitApplication(ByVal request As PolicyService.SubmitApplication.Request) As PolicyService.SubmitApplication.Response

		''' <summary>
		''' SubmitApplication's async form. The callback is invoked once when the service reply, or
		''' a failure, arrives.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		 Function BeginSubmitApplication(ByVal request As PolicyService.SubmitApplication.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This gives the SubmitApplication.Response or throws the failure recorded during the
		''' call.
		''' </summary>
		Function EndSubmitApplication(ByVal e As IAsyncResult) As PolicyService.SubmitApplication.Response

		'GetVersionToSubmit
		<System.ServiceModel.OperationContract()> _
		Function GetVersionToSubmit(ByVal request As PolicyService.GetVersionToSubmit.Request) As PolicyService.GetVersionToSubmit.Response

		''' <summary>
		''' BeginGetVersionToSubmit pairs with GetVersionToSubmit by name and uses the same Request
		''' type.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginGetVersionToSubmit(ByVal request As PolicyService.GetVersionToSubmit.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' Call this once to finish GetVersionToSubmit.
		''' </summary>
		Function EndGetVersionToSubmit(ByVal e As IAsyncResult) As PolicyService.GetVersionToSubmit.Response

		'GetNewPolicyOrQuoteNumber
		<System.ServiceModel.OperationContract()> _
		Function GetNewPolicyOrQuoteNumber(ByVal request As PolicyService.GetNewPolicyOrQuoteNumber.Request) As PolicyService.GetNewPolicyOrQuoteNumber.Response

		''' <summary>
		''' The Request and Response are the GetNewPolicyOrQuoteNumber message types, shared with
		''' the synchronous method.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		 Function BeginGetNewPolicyOrQuoteNumber(ByVal request As PolicyService.GetNewPolicyOrQuoteNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns the GetNewPolicyOrQuoteNumber.Response, and blocks if the call is still in
		''' flight.
		''' </summary>
		Function EndGetNewPolicyOrQuoteNumber(ByVal e As IAsyncResult) As PolicyService.GetNewPolicyOrQuoteNumber.Response

		' CopyQuoteToNewQuote  This is very similar to Convert policy form quote to quote, only used for the OldMaster quote version tab to copy an old version of a quote to the latest
		<System.ServiceModel.OperationContract()> _
		Function CopyQuoteToNewQuote(ByVal request As PolicyService.CopyQuoteToNewQuote.Request) As PolicyService.CopyQuoteToNewQuote.Response

		''' <summary>
		''' This pairs with CopyQuoteToNewQuote. The comment above the synchronous method applies to
		''' this async form as well.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginCopyQuoteToNewQuote(ByVal request As PolicyService.CopyQuoteToNewQuote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This ends CopyQuoteToNewQuote and returns its Response.
		''' </summary>
		Function EndCopyQuoteToNewQuote(ByVal e As IAsyncResult) As PolicyService.CopyQuoteToNewQuote.Response

		' ConvertPolicyForRenewal  Takes a Policy (Pending steate) and creates a renewal.
		<System.ServiceModel.OperationContract()> _
		Function ConvertPolicyForRenewal(ByVal request As PolicyService.ConvertPolicyForRenewal.Request) As PolicyService.ConvertPolicyForRenewal.Response

		''' <summary>
		''' The async form of ConvertPolicyForRenewal. It sends the same
		''' ConvertPolicyForRenewal.Request message.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginConvertPolicyForRenewal(ByVal request As PolicyService.ConvertPolicyForRenewal.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns ConvertPolicyForRenewal.Response, and surfaces errors raised by the
		''' conversion.
		''' </summary>
		Function EndConvertPolicyForRenewal(ByVal e As IAsyncResult) As PolicyService.ConvertPolicyForRenewal.Response

		' ConvertPolicyFromQuoteToApplication 
		<System.ServiceModel.OperationContract()> _
		Function ConvertPolicyFromQuoteToApplication(ByVal request As PolicyService.ConvertPolicyFromQuoteToApplication.Request) As PolicyService.ConvertPolicyFromQuoteToApplication.Response

		''' <summary>
		''' This pairs with ConvertPolicyFromQuoteToApplication through the derived operation name.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginConvertPolicyFromQuoteToApplication(ByVal request As PolicyService.ConvertPolicyFromQuoteToApplication.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' Call this with the IAsyncResult from BeginConvertPolicyFromQuoteToApplication to get the
		''' Response.
		''' </summary>
		Function EndConvertPolicyFromQuoteToApplication(ByVal e As IAsyncResult) As PolicyService.ConvertPolicyFromQuoteToApplication.Response

		' RouteQuoteToUnderwriting 
		<System.ServiceModel.OperationContract()> _
		Function RouteQuoteToUnderwriting(ByVal request As PolicyService.RouteQuoteToUnderwriting.Request) As PolicyService.RouteQuoteToUnderwriting.Response

		''' <summary>
		''' RouteQuoteToUnderwriting's async form. The [object] state comes back through AsyncState
		''' for the caller's own use.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginRouteQuoteToUnderwriting(ByVal request As PolicyService.RouteQuoteToUnderwriting.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes RouteQuoteToUnderwriting. Calling it twice with the same result is not
		''' valid.
		''' </summary>
		Function EndRouteQuoteToUnderwriting(ByVal e As IAsyncResult) As PolicyService.RouteQuoteToUnderwriting.Response

		' PromoteQuoteToPending 
		<System.ServiceModel.OperationContract()> _
		Function PromoteQuoteToPending(ByVal request As PolicyService.PromoteQuoteToPending.Request) As PolicyService.PromoteQuoteToPending.Response

		''' <summary>
		''' PromoteQuoteToPending and DemotePendingToQuote below are distinct operations, each with
		''' its own message pair.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginPromoteQuoteToPending(ByVal request As PolicyService.PromoteQuoteToPending.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns PromoteQuoteToPending.Response.
		''' </summary>
		Function EndPromoteQuoteToPending(ByVal e As IAsyncResult) As PolicyService.PromoteQuoteToPending.Response

		' DemotePendingToQuote 
		<System.ServiceModel.OperationContract()> _
		Function DemotePendingToQuote(ByVal request As PolicyService.DemotePendingToQuote.Request) As PolicyService.DemotePendingToQuote.Response

		''' <summary>
		''' The async form of DemotePendingToQuote, pairing by name with the synchronous method.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginDemotePendingToQuote(ByVal request As PolicyService.DemotePendingToQuote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This ends DemotePendingToQuote and returns its Response.
		''' </summary>
		Function EndDemotePendingToQuote(ByVal e As IAsyncResult) As PolicyService.DemotePendingToQuote.Response

		' DeleteQuote 
		<System.ServiceModel.OperationContract()> _
		Function DeleteQuote(ByVal request As PolicyService.DeleteQuote.Request) As PolicyService.DeleteQuote.Response

		''' <summary>
		''' BeginDeleteQuote shares the DeleteQuote operation and its Request type.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginDeleteQuote(ByVal request As PolicyService.DeleteQuote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns DeleteQuote.Response, and throws here if the delete call failed.
		''' </summary>
		Function EndDeleteQuote(ByVal e As IAsyncResult) As PolicyService.DeleteQuote.Response

		'DefaultSubmitInfo
		<System.ServiceModel.OperationContract()> _
		Function DefaultSubmitInfo(ByVal request As PolicyService.DefaultSubmitInfo.Request) As PolicyService.DefaultSubmitInfo.Response

		'Tiering
		<System.ServiceModel.OperationContract()>
		Function Tiering(ByVal request As PolicyService.Tiering.Request) As PolicyService.Tiering.Response

		''' <summary>
		''' Unlike DefaultSubmitInfo just above, which has no Begin/End pair, Tiering can be called
		''' asynchronously. The attribute sits on its own line without an underscore, which implicit
		''' line continuation allows.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginTiering(ByVal request As PolicyService.Tiering.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes Tiering and returns Tiering.Response.
		''' </summary>
		Function EndTiering(ByVal e As IAsyncResult) As PolicyService.Tiering.Response

		'LoadRecentPolicyListForUser
		<System.ServiceModel.OperationContract()>
		Function LoadRecentPolicyListForUser(ByVal request As PolicyService.LoadRecentPolicyListForUser.Request) As PolicyService.LoadRecentPolicyListForUser.Response

		''' <summary>
		''' BeginLoadRecentPolicyListForUser pairs with LoadRecentPolicyListForUser by name.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginLoadRecentPolicyListForUser(ByVal request As PolicyService.LoadRecentPolicyListForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns the LoadRecentPolicyListForUser.Response.
		''' </summary>
		Function EndLoadRecentPolicyListForUser(ByVal e As IAsyncResult) As PolicyService.LoadRecentPolicyListForUser.Response


		'SaveRecentPolicyForUser
		<System.ServiceModel.OperationContract()>
		Function SaveRecentPolicyForUser(ByVal request As PolicyService.SaveRecentPolicyForUser.Request) As PolicyService.SaveRecentPolicyForUser.Response

		''' <summary>
		''' The async form of SaveRecentPolicyForUser. It has its own message types, separate from
		''' the Load operation above.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginSaveRecentPolicyForUser(ByVal request As PolicyService.SaveRecentPolicyForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' Call this once to finish SaveRecentPolicyForUser.
		''' </summary>
		Function EndSaveRecentPolicyForUser(ByVal e As IAsyncResult) As PolicyService.SaveRecentPolicyForUser.Response

		'LoadThirdPartyDesignee
		<System.ServiceModel.OperationContract()> _
		Function LoadThirdPartyDesignee(ByVal request As PolicyService.LoadThirdPartyDesignee.Request) As PolicyService.LoadThirdPartyDesignee.Response

		''' <summary>
		''' This pairs with LoadThirdPartyDesignee; the request is LoadThirdPartyDesignee.Request.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadThirdPartyDesignee(ByVal request As PolicyService.LoadThirdPartyDesignee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadThirdPartyDesignee.Response.
		''' </summary>
		Function EndLoadThirdPartyDesignee(ByVal e As IAsyncResult) As PolicyService.LoadThirdPartyDesignee.Response


		'SaveThirdPartyDesignee
		<System.ServiceModel.OperationContract()> _
		Function SaveThirdPartyDesignee(ByVal request As PolicyService.SaveThirdPartyDesignee.Request) As PolicyService.SaveThirdPartyDesignee.Response

		''' <summary>
		''' The async form of SaveThirdPartyDesignee, pairing by the name left after "Begin" is
		''' removed.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSaveThirdPartyDesignee(ByVal request As PolicyService.SaveThirdPartyDesignee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This ends SaveThirdPartyDesignee and rethrows any fault raised by the save.
		''' </summary>
		Function EndSaveThirdPartyDesignee(ByVal e As IAsyncResult) As PolicyService.SaveThirdPartyDesignee.Response

		'LoadRecentBillingListForUser
		<System.ServiceModel.OperationContract()> _
		Function LoadRecentBillingListForUser(ByVal request As PolicyService.LoadRecentBillingListForUser.Request) As PolicyService.LoadRecentBillingListForUser.Response

		''' <summary>
		''' BeginLoadRecentBillingListForUser mirrors the recent-policy list operation, but uses the
		''' billing message types.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadRecentBillingListForUser(ByVal request As PolicyService.LoadRecentBillingListForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadRecentBillingListForUser.Response.
		''' </summary>
		Function EndLoadRecentBillingListForUser(ByVal e As IAsyncResult) As PolicyService.LoadRecentBillingListForUser.Response


		'SaveRecentBillingForUser
		<System.ServiceModel.OperationContract()> _
		Function SaveRecentBillingForUser(ByVal request As PolicyService.SaveRecentBillingForUser.Request) As PolicyService.SaveRecentBillingForUser.Response

		''' <summary>
		''' The async form of SaveRecentBillingForUser.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSaveRecentBillingForUser(ByVal request As PolicyService.SaveRecentBillingForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes SaveRecentBillingForUser.
		''' </summary>
		Function EndSaveRecentBillingForUser(ByVal e As IAsyncResult) As PolicyService.SaveRecentBillingForUser.Response


		' GetPolicyIdAndNumForBillingAccount
		<System.ServiceModel.OperationContract()> _
		Function GetPolicyIdAndNumForBillingAccount(ByVal request As PolicyService.GetPolicyIdAndNumForBillingAccount.Request) As PolicyService.GetPolicyIdAndNumForBillingAccount.Response

		''' <summary>
		''' This pairs with GetPolicyIdAndNumForBillingAccount and carries the same Request.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginGetPolicyIdAndNumForBillingAccount(ByVal request As PolicyService.GetPolicyIdAndNumForBillingAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns GetPolicyIdAndNumForBillingAccount.Response.
		''' </summary>
		Function EndGetPolicyIdAndNumForBillingAccount(ByVal e As IAsyncResult) As PolicyService.GetPolicyIdAndNumForBillingAccount.Response

		' GetPolicyIdAndNumForPolicyNumber
		<System.ServiceModel.OperationContract()> _
		Function GetPolicyIdAndNumForPolicyNumber(ByVal request As PolicyService.GetPolicyIdAndNumForPolicyNumber.Request) As PolicyService.GetPolicyIdAndNumForPolicyNumber.Response

		''' <summary>
		''' GetPolicyIdAndNumForPolicyNumber is a separate operation from the billing-account lookup
		''' above, with its own message types.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginGetPolicyIdAndNumForPolicyNumber(ByVal request As PolicyService.GetPolicyIdAndNumForPolicyNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This ends GetPolicyIdAndNumForPolicyNumber and returns its Response.
		''' </summary>
		Function EndGetPolicyIdAndNumForPolicyNumber(ByVal e As IAsyncResult) As PolicyService.GetPolicyIdAndNumForPolicyNumber.Response

		'SaveTransRemark
		<System.ServiceModel.OperationContract()> _
		Function SaveTransRemark(ByVal request As PolicyService.SaveTransRemark.Request) As PolicyService.SaveTransRemark.Response

		''' <summary>
		''' The async form of SaveTransRemark.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSaveTransRemark(ByVal request As PolicyService.SaveTransRemark.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns SaveTransRemark.Response once the service has replied.
		''' </summary>
		Function EndSaveTransRemark(ByVal e As IAsyncResult) As PolicyService.SaveTransRemark.Response

		'LoadFutureEvents
		<System.ServiceModel.OperationContract()> _
		Function LoadFutureEvents(ByVal request As PolicyService.LoadFutureEvents.Request) As PolicyService.LoadFutureEvents.Response

		''' <summary>
		''' BeginLoadFutureEvents pairs with LoadFutureEvents.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadFutureEvents(ByVal request As PolicyService.LoadFutureEvents.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadFutureEvents.Response.
		''' </summary>
		Function EndLoadFutureEvents(ByVal e As IAsyncResult) As PolicyService.LoadFutureEvents.Response

		'DeleteFutureEvents
		<System.ServiceModel.OperationContract()> _
		Function DeleteFutureEvents(ByVal request As PolicyService.DeleteFutureEvents.Request) As PolicyService.DeleteFutureEvents.Response

		''' <summary>
		''' This pairs with DeleteFutureEvents, which has message types distinct from
		''' LoadFutureEvents.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginDeleteFutureEvents(ByVal request As PolicyService.DeleteFutureEvents.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes DeleteFutureEvents and throws here if it failed.
		''' </summary>
		Function EndDeleteFutureEvents(ByVal e As IAsyncResult) As PolicyService.DeleteFutureEvents.Response


		'QueryForPolicyNumber
		<System.ServiceModel.OperationContract()> _
		Function QueryForPolicyNumber(ByVal request As PolicyService.QueryForPolicyNumber.Request) As PolicyService.QueryForPolicyNumber.Response

		''' <summary>
		''' The async form of QueryForPolicyNumber.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginQueryForPolicyNumber(ByVal request As PolicyService.QueryForPolicyNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns QueryForPolicyNumber.Response.
		''' </summary>
		Function EndQueryForPolicyNumber(ByVal e As IAsyncResult) As PolicyService.QueryForPolicyNumber.Response

		'QueryForBillingAccountNumber
		<System.ServiceModel.OperationContract()> _
		Function QueryForBillingAccountNumber(ByVal request As PolicyService.QueryForBillingAccountNumber.Request) As PolicyService.QueryForBillingAccountNumber.Response

		''' <summary>
		''' QueryForBillingAccountNumber has its own message pair, separate from
		''' QueryForPolicyNumber.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginQueryForBillingAccountNumber(ByVal request As PolicyService.QueryForBillingAccountNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This ends QueryForBillingAccountNumber.
		''' </summary>
		Function EndQueryForBillingAccountNumber(ByVal e As IAsyncResult) As PolicyService.QueryForBillingAccountNumber.Response


		' GetPolicyMessage
		<System.ServiceModel.OperationContract()> _
		Function GetPolicyMessage(ByVal request As PolicyService.GetPolicyMessage.Request) As PolicyService.GetPolicyMessage.Response

		''' <summary>
		''' BeginGetPolicyMessage pairs with GetPolicyMessage by name.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginGetPolicyMessage(ByVal request As PolicyService.GetPolicyMessage.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns GetPolicyMessage.Response.
		''' </summary>
		Function EndGetPolicyMessage(ByVal e As IAsyncResult) As PolicyService.GetPolicyMessage.Response

		'LoadCoveragePlans
		<System.ServiceModel.OperationContract()> _
		Function LoadCoveragePlans(ByVal request As PolicyService.LoadCoveragePlans.Request) As PolicyService.LoadCoveragePlans.Response

		''' <summary>
		''' The async form of LoadCoveragePlans.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadCoveragePlans(ByVal request As PolicyService.LoadCoveragePlans.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadCoveragePlans.Response.
		''' </summary>
		Function EndLoadCoveragePlans(ByVal e As IAsyncResult) As PolicyService.LoadCoveragePlans.Response

		'LoadCoveragePlanDefaults
		<System.ServiceModel.OperationContract()> _
		Function LoadCoveragePlanDefaults(ByVal request As PolicyService.LoadCoveragePlanDefaults.Request) As PolicyService.LoadCoveragePlanDefaults.Response

		''' <summary>
		''' LoadCoveragePlanDefaults is a separate operation from LoadCoveragePlans, with its own
		''' Request and Response.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadCoveragePlanDefaults(ByVal request As PolicyService.LoadCoveragePlanDefaults.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes LoadCoveragePlanDefaults.
		''' </summary>
		Function EndLoadCoveragePlanDefaults(ByVal e As IAsyncResult) As PolicyService.LoadCoveragePlanDefaults.Response

		' GetAddress
		<System.ServiceModel.OperationContract()>
		Function GetAddress(ByVal request As PolicyService.GetAddress.Request) As PolicyService.GetAddress.Response
		''' <summary>
		''' No blank line separates this from the synchronous GetAddress; that spacing has no effect
		''' on pairing, which goes by name.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginGetAddress(ByVal request As PolicyService.GetAddress.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns GetAddress.Response.
		''' </summary>
		Function EndGetAddress(ByVal e As IAsyncResult) As PolicyService.GetAddress.Response

		' GetAgencyData 
		<System.ServiceModel.OperationContract()>
		Function GetAgencyData(ByVal request As PolicyService.GetAgencyData.Request) As PolicyService.GetAgencyData.Response
		''' <summary>
		''' The async form of GetAgencyData, pairing with the synchronous method directly above it.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginGetAgencyData(ByVal request As PolicyService.GetAgencyData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This ends GetAgencyData and returns its Response.
		''' </summary>
		Function EndGetAgencyData(ByVal e As IAsyncResult) As PolicyService.GetAgencyData.Response

		' GetPreviousPolicyHistory 
		<System.ServiceModel.OperationContract()>
		Function GetPreviousPolicyHistory(ByVal request As PolicyService.GetPreviousPolicyHistory.Request) As PolicyService.GetPreviousPolicyHistory.Response
		''' <summary>
		''' BeginGetPreviousPolicyHistory pairs with GetPreviousPolicyHistory, not with
		''' GetPolicyHistory; the names differ after the prefix.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginGetPreviousPolicyHistory(ByVal request As PolicyService.GetPreviousPolicyHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns GetPreviousPolicyHistory.Response.
		''' </summary>
		Function EndGetPreviousPolicyHistory(ByVal e As IAsyncResult) As PolicyService.GetPreviousPolicyHistory.Response

		' GetTerritoryData
		<System.ServiceModel.OperationContract()> _
		Function GetTerritoryData(ByVal request As PolicyService.GetTerritoryData.Request) As PolicyService.GetTerritoryData.Response

		''' <summary>
		''' The async form of GetTerritoryData.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginGetTerritoryData(ByVal request As PolicyService.GetTerritoryData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes GetTerritoryData.
		''' </summary>
		Function EndGetTerritoryData(ByVal e As IAsyncResult) As PolicyService.GetTerritoryData.Response

		' GetNAICSData 
		<System.ServiceModel.OperationContract()>
		Function GetNAICSData(ByVal request As PolicyService.GetNAICSData.Request) As PolicyService.GetNAICSData.Response

		''' <summary>
		''' The synchronous GetNAICSData attribute uses implicit continuation and this one uses an
		''' underscore; both compile the same way.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginGetNAICSData(ByVal request As PolicyService.GetNAICSData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns GetNAICSData.Response.
		''' </summary>
		Function EndGetNAICSData(ByVal e As IAsyncResult) As PolicyService.GetNAICSData.Response

		' IsNewTEffDateValid
		<System.ServiceModel.OperationContract()> _
		Function IsNewTEffDateValid(ByVal request As PolicyService.IsNewTEffDateValid.Request) As PolicyService.IsNewTEffDateValid.Response

		''' <summary>
		''' BeginIsNewTEffDateValid pairs with IsNewTEffDateValid; the casing after "Begin" must
		''' match exactly.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginIsNewTEffDateValid(ByVal request As PolicyService.IsNewTEffDateValid.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns IsNewTEffDateValid.Response.
		''' </summary>
		Function EndIsNewTEffDateValid(ByVal e As IAsyncResult) As PolicyService.IsNewTEffDateValid.Response

		' VerifyUserCanSaveIssue
		<System.ServiceModel.OperationContract()> _
		Function VerifyUserCanSaveIssue(ByVal request As PolicyService.VerifyUserCanSaveIssue.Request) As PolicyService.VerifyUserCanSaveIssue.Response

		''' <summary>
		''' The async form of VerifyUserCanSaveIssue.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginVerifyUserCanSaveIssue(ByVal request As PolicyService.VerifyUserCanSaveIssue.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes VerifyUserCanSaveIssue and throws any fault from the check.
		''' </summary>
		Function EndVerifyUserCanSaveIssue(ByVal e As IAsyncResult) As PolicyService.VerifyUserCanSaveIssue.Response

		' GetFirstWrittenDate
		<System.ServiceModel.OperationContract()> _
		Function GetFirstWrittenDate(ByVal request As PolicyService.GetFirstWrittenDate.Request) As PolicyService.GetFirstWrittenDate.Response

		''' <summary>
		''' This pairs with GetFirstWrittenDate.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginGetFirstWrittenDate(ByVal request As PolicyService.GetFirstWrittenDate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns GetFirstWrittenDate.Response.
		''' </summary>
		Function EndGetFirstWrittenDate(ByVal e As IAsyncResult) As PolicyService.GetFirstWrittenDate.Response

		' GetNewPolicyLinkNumber
		<System.ServiceModel.OperationContract()> _
		Function GetNewPolicyLinkNumber(ByVal request As PolicyService.GetNewPolicyLinkNumber.Request) As PolicyService.GetNewPolicyLinkNumber.Response

		''' <summary>
		''' The async form of GetNewPolicyLinkNumber.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginGetNewPolicyLinkNumber(ByVal request As PolicyService.GetNewPolicyLinkNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns GetNewPolicyLinkNumber.Response.
		''' </summary>
		Function EndGetNewPolicyLinkNumber(ByVal e As IAsyncResult) As PolicyService.GetNewPolicyLinkNumber.Response

		' GetVersionIdByPolicyNumber
		<System.ServiceModel.OperationContract()> _
		Function GetVersionIdByPolicyNumber(ByVal request As PolicyService.GetVersionIdByPolicyNumber.Request) As PolicyService.GetVersionIdByPolicyNumber.Response

		''' <summary>
		''' GetVersionIdByPolicyNumber is distinct from GetVersionIdByPolicyId further down, and
		''' each has its own message types.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginGetVersionIdByPolicyNumber(ByVal request As PolicyService.GetVersionIdByPolicyNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes GetVersionIdByPolicyNumber.
		''' </summary>
		Function EndGetVersionIdByPolicyNumber(ByVal e As IAsyncResult) As PolicyService.GetVersionIdByPolicyNumber.Response

		'CreateNewPackageParts  Used to Create Parts when a policy is created.
		<System.ServiceModel.OperationContract()> _
		Function CreateNewPackageParts(ByVal request As PolicyService.CreateNewPackageParts.Request) As PolicyService.CreateNewPackageParts.Response

		''' <summary>
		''' The async form of CreateNewPackageParts, using the same Request as the synchronous
		''' method.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginCreateNewPackageParts(ByVal request As PolicyService.CreateNewPackageParts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns CreateNewPackageParts.Response.
		''' </summary>
		Function EndCreateNewPackageParts(ByVal e As IAsyncResult) As PolicyService.CreateNewPackageParts.Response

		'GetValidPackagePartTypes  Used to Display a Listing of Package Parts that are allowable for this policy.
		<System.ServiceModel.OperationContract()> _
		Function GetValidPackagePartTypes(ByVal request As PolicyService.GetValidPackagePartTypes.Request) As PolicyService.GetValidPackagePartTypes.Response

		''' <summary>
		''' This pairs with GetValidPackagePartTypes by name.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginGetValidPackagePartTypes(ByVal request As PolicyService.GetValidPackagePartTypes.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns GetValidPackagePartTypes.Response.
		''' </summary>
		Function EndGetValidPackagePartTypes(ByVal e As IAsyncResult) As PolicyService.GetValidPackagePartTypes.Response

		' GetVersionIdByPolicyId
		<System.ServiceModel.OperationContract()> _
		Function GetVersionIdByPolicyId(ByVal request As PolicyService.GetVersionIdByPolicyId.Request) As PolicyService.GetVersionIdByPolicyId.Response

		''' <summary>
		''' The async form of GetVersionIdByPolicyId.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginGetVersionIdByPolicyId(ByVal request As PolicyService.GetVersionIdByPolicyId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes GetVersionIdByPolicyId.
		''' </summary>
		Function EndGetVersionIdByPolicyId(ByVal e As IAsyncResult) As PolicyService.GetVersionIdByPolicyId.Response

		' GetClientPolicyInfo
		<System.ServiceModel.OperationContract()> _
		Function GetClientPolicyInfo(ByVal request As PolicyService.GetClientPolicyInfo.Request) As PolicyService.GetClientPolicyInfo.Response

		''' <summary>
		''' The async form of GetClientPolicyInfo. It is separate from GetClientPolicies, which has
		''' its own messages.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		 Function BeginGetClientPolicyInfo(ByVal request As PolicyService.GetClientPolicyInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns GetClientPolicyInfo.Response.
		''' </summary>
		Function EndGetClientPolicyInfo(ByVal e As IAsyncResult) As PolicyService.GetClientPolicyInfo.Response

		' ApplyExperienceModificationFactor
		<System.ServiceModel.OperationContract()> _
		Function ApplyExperienceModificationFactor(ByVal request As PolicyService.ApplyExperienceModificationFactor.Request) As PolicyService.ApplyExperienceModificationFactor.Response

		''' <summary>
		''' This pairs with ApplyExperienceModificationFactor.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginApplyExperienceModificationFactor(ByVal request As PolicyService.ApplyExperienceModificationFactor.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This ends ApplyExperienceModificationFactor and returns its Response.
		''' </summary>
		Function EndApplyExperienceModificationFactor(ByVal e As IAsyncResult) As PolicyService.ApplyExperienceModificationFactor.Response

		' LoadExperienceModification
		<System.ServiceModel.OperationContract()> _
		Function LoadExperienceModification(ByVal request As PolicyService.LoadExperienceModification.Request) As PolicyService.LoadExperienceModification.Response

		''' <summary>
		''' The async form of LoadExperienceModification.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadExperienceModification(ByVal request As PolicyService.LoadExperienceModification.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadExperienceModification.Response.
		''' </summary>
		Function EndLoadExperienceModification(ByVal e As IAsyncResult) As PolicyService.LoadExperienceModification.Response

		' SaveExperienceModification
		<System.ServiceModel.OperationContract()> _
		Function SaveExperienceModification(ByVal request As PolicyService.SaveExperienceModification.Request) As PolicyService.SaveExperienceModification.Response

		''' <summary>
		''' SaveExperienceModification's async form, with message types distinct from the Load
		''' operation above.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSaveExperienceModification(ByVal request As PolicyService.SaveExperienceModification.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes SaveExperienceModification.
		''' </summary>
		Function EndSaveExperienceModification(ByVal e As IAsyncResult) As PolicyService.SaveExperienceModification.Response

		' LoadProblemPolicyAccounts
		<System.ServiceModel.OperationContract()> _
		Function LoadProblemPolicyAccounts(ByVal request As PolicyService.LoadProblemPolicyAccounts.Request) As PolicyService.LoadProblemPolicyAccounts.Response

		''' <summary>
		''' This pairs with LoadProblemPolicyAccounts.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadProblemPolicyAccounts(ByVal request As PolicyService.LoadProblemPolicyAccounts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadProblemPolicyAccounts.Response.
		''' </summary>
		Function EndLoadProblemPolicyAccounts(ByVal e As IAsyncResult) As PolicyService.LoadProblemPolicyAccounts.Response

		' SaveProblemPolicyAccounts
		<System.ServiceModel.OperationContract()> _
		Function SaveProblemPolicyAccounts(ByVal request As PolicyService.SaveProblemPolicyAccounts.Request) As PolicyService.SaveProblemPolicyAccounts.Response

		''' <summary>
		''' The async form of SaveProblemPolicyAccounts.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSaveProblemPolicyAccounts(ByVal request As PolicyService.SaveProblemPolicyAccounts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes SaveProblemPolicyAccounts.
		''' </summary>
		Function EndSaveProblemPolicyAccounts(ByVal e As IAsyncResult) As PolicyService.SaveProblemPolicyAccounts.Response

		' LoadPolicyAuditList
		<System.ServiceModel.OperationContract()> _
		Function LoadPolicyAuditList(ByVal request As PolicyService.LoadPolicyAuditList.Request) As PolicyService.LoadPolicyAuditList.Response

		''' <summary>
		''' LoadPolicyAuditList and LoadPolicyAudits below are separate operations with separate
		''' message types.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadPolicyAuditList(ByVal request As PolicyService.LoadPolicyAuditList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadPolicyAuditList.Response.
		''' </summary>
		Function EndLoadPolicyAuditList(ByVal e As IAsyncResult) As PolicyService.LoadPolicyAuditList.Response

		' LoadPolicyAudits 
		<System.ServiceModel.OperationContract()> _
		Function LoadPolicyAudits(ByVal request As PolicyService.LoadPolicyAudits.Request) As PolicyService.LoadPolicyAudits.Response

		''' <summary>
		''' The async form of LoadPolicyAudits.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadPolicyAudits(ByVal request As PolicyService.LoadPolicyAudits.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadPolicyAudits.Response.
		''' </summary>
		Function EndLoadPolicyAudits(ByVal e As IAsyncResult) As PolicyService.LoadPolicyAudits.Response

		' SavePolicyAudits 
		<System.ServiceModel.OperationContract()> _
		Function SavePolicyAudits(ByVal request As PolicyService.SavePolicyAudits.Request) As PolicyService.SavePolicyAudits.Response

		''' <summary>
		''' This pairs with SavePolicyAudits.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSavePolicyAudits(ByVal request As PolicyService.SavePolicyAudits.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes SavePolicyAudits.
		''' </summary>
		Function EndSavePolicyAudits(ByVal e As IAsyncResult) As PolicyService.SavePolicyAudits.Response

		' AttachForms 
		<System.ServiceModel.OperationContract()> _
		Function AttachForms(ByVal request As PolicyService.AttachForms.Request) As PolicyService.AttachForms.Response

		''' <summary>
		''' The async form of AttachForms.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginAttachForms(ByVal request As PolicyService.AttachForms.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns AttachForms.Response.
		''' </summary>
		Function EndAttachForms(ByVal e As IAsyncResult) As PolicyService.AttachForms.Response

		' LoadRenewalUnderwriting 
		<System.ServiceModel.OperationContract()> _
		Function LoadRenewalUnderwriting(ByVal request As PolicyService.LoadRenewalUnderwriting.Request) As PolicyService.LoadRenewalUnderwriting.Response

		''' <summary>
		''' This pairs with LoadRenewalUnderwriting.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadRenewalUnderwriting(ByVal request As PolicyService.LoadRenewalUnderwriting.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadRenewalUnderwriting.Response.
		''' </summary>
		Function EndLoadRenewalUnderwriting(ByVal e As IAsyncResult) As PolicyService.LoadRenewalUnderwriting.Response

		' LoadSummaryOfChanges
		<System.ServiceModel.OperationContract()> _
		Function LoadSummaryOfChanges(ByVal request As PolicyService.LoadSummaryOfChanges.Request) As PolicyService.LoadSummaryOfChanges.Response

		''' <summary>
		''' The async form of LoadSummaryOfChanges.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadSummaryOfChanges(ByVal request As PolicyService.LoadSummaryOfChanges.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes LoadSummaryOfChanges.
		''' </summary>
		Function EndLoadSummaryOfChanges(ByVal e As IAsyncResult) As PolicyService.LoadSummaryOfChanges.Response

		' PolicyImageCompare 
		<System.ServiceModel.OperationContract()> _
		Function PolicyImageCompare(ByVal request As PolicyService.PolicyImageCompare.Request) As PolicyService.PolicyImageCompare.Response

		''' <summary>
		''' This pairs with PolicyImageCompare.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginPolicyImageCompare(ByVal request As PolicyService.PolicyImageCompare.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns PolicyImageCompare.Response.
		''' </summary>
		Function EndPolicyImageCompare(ByVal e As IAsyncResult) As PolicyService.PolicyImageCompare.Response

		' LoadInspection
		<System.ServiceModel.OperationContract()> _
		Function LoadInspection(ByVal request As PolicyService.LoadInspection.Request) As PolicyService.LoadInspection.Response

		''' <summary>
		''' The async form of LoadInspection. It is separate from LoadMIBInspections below.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadInspection(ByVal request As PolicyService.LoadInspection.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadInspection.Response.
		''' </summary>
		Function EndLoadInspection(ByVal e As IAsyncResult) As PolicyService.LoadInspection.Response

		' LoadMIBInspections 
		<System.ServiceModel.OperationContract()> _
		Function LoadMIBInspections(ByVal request As PolicyService.LoadMIBInspections.Request) As PolicyService.LoadMIBInspections.Response

		''' <summary>
		''' This pairs with LoadMIBInspections; the plural name matches the synchronous method
		''' exactly.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadMIBInspections(ByVal request As PolicyService.LoadMIBInspections.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes LoadMIBInspections.
		''' </summary>
		Function EndLoadMIBInspections(ByVal e As IAsyncResult) As PolicyService.LoadMIBInspections.Response

		' SaveMIBInspections 
		<System.ServiceModel.OperationContract()> _
		Function SaveMIBInspection(ByVal request As PolicyService.SaveMIBInspection.Request) As PolicyService.SaveMIBInspection.Response

		''' <summary>
		''' The method name would derive SaveMIBInspections, but the synchronous operation is
		''' SaveMIBInspection. Name forces this pair onto SaveMIBInspection; without it, the pair
		''' would be a separate, unpaired operation.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True, Name:="SaveMIBInspection")> _
		Function BeginSaveMIBInspections(ByVal request As PolicyService.SaveMIBInspection.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' WCF finds this End method by swapping the prefix on the Begin method's own name, which
		''' keeps the plural here. It returns SaveMIBInspection.Response, matching the operation
		''' that Name selects.
		''' </summary>
		Function EndSaveMIBInspections(ByVal e As IAsyncResult) As PolicyService.SaveMIBInspection.Response

		' LogClientRulesActivity
		<System.ServiceModel.OperationContract()> _
		Function LogClientRulesActivity(ByVal request As PolicyService.LogClientRulesActivity.Request) As PolicyService.LogClientRulesActivity.Response

		''' <summary>
		''' The async form of LogClientRulesActivity.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		 Function BeginLogClientRulesActivity(ByVal request As PolicyService.LogClientRulesActivity.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes LogClientRulesActivity.
		''' </summary>
		Function EndLogClientRulesActivity(ByVal e As IAsyncResult) As PolicyService.LogClientRulesActivity.Response

		' SaveInspection
		<System.ServiceModel.OperationContract()> _
		Function SaveInspection(ByVal request As PolicyService.SaveInspection.Request) As PolicyService.SaveInspection.Response

		''' <summary>
		''' This pairs with SaveInspection, not with SaveMIBInspection.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSaveInspection(ByVal request As PolicyService.SaveInspection.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns SaveInspection.Response.
		''' </summary>
		Function EndSaveInspection(ByVal e As IAsyncResult) As PolicyService.SaveInspection.Response

		' ProcessAACS 
		<System.ServiceModel.OperationContract()> _
		Function ProcessAACS(ByVal request As PolicyService.ProcessAACS.Request) As PolicyService.ProcessAACS.Response

		''' <summary>
		''' The async form of ProcessAACS. The name after "Begin" must match the casing of the
		''' synchronous method.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginProcessAACS(ByVal request As PolicyService.ProcessAACS.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes ProcessAACS.
		''' </summary>
		Function EndProcessAACS(ByVal e As IAsyncResult) As PolicyService.ProcessAACS.Response

		' ValidateApplication 
		<System.ServiceModel.OperationContract()> _
		Function ValidateApplication(ByVal request As PolicyService.ValidateApplication.Request) As PolicyService.ValidateApplication.Response

		''' <summary>
		''' This pairs with ValidateApplication, which has message types distinct from
		''' SubmitApplication.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginValidateApplication(ByVal request As PolicyService.ValidateApplication.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns ValidateApplication.Response.
		''' </summary>
		Function EndValidateApplication(ByVal e As IAsyncResult) As PolicyService.ValidateApplication.Response

		' SubmitRate
		<System.ServiceModel.OperationContract()> _
		Function SubmitRate(ByVal request As PolicyService.SubmitRate.Request) As PolicyService.SubmitRate.Response

		''' <summary>
		''' The async form of SubmitRate, separate from Rate and RateOnly.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSubmitRate(ByVal request As PolicyService.SubmitRate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes SubmitRate.
		''' </summary>
		Function EndSubmitRate(ByVal e As IAsyncResult) As PolicyService.SubmitRate.Response

		'GetPendingOrQuoteImageByPolicyIdAndOrImageNum
		<System.ServiceModel.OperationContract()> _
		Function GetPendingOrQuoteImageByPolicyIdAndOrImageNum(ByVal request As PolicyService.GetPendingOrQuoteImageByPolicyIdAndOrImageNum.Request) As PolicyService.GetPendingOrQuoteImageByPolicyIdAndOrImageNum.Response

		''' <summary>
		''' This pairs with GetPendingOrQuoteImageByPolicyIdAndOrImageNum. The long name must be
		''' repeated exactly after "Begin".
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginGetPendingOrQuoteImageByPolicyIdAndOrImageNum(ByVal request As PolicyService.GetPendingOrQuoteImageByPolicyIdAndOrImageNum.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns the Response for GetPendingOrQuoteImageByPolicyIdAndOrImageNum.
		''' </summary>
		Function EndGetPendingOrQuoteImageByPolicyIdAndOrImageNum(ByVal e As IAsyncResult) As PolicyService.GetPendingOrQuoteImageByPolicyIdAndOrImageNum.Response

		'HasPendingOrQuoteImageByPolicyId
		<System.ServiceModel.OperationContract()> _
		Function HasPendingOrQuoteImageByPolicyId(ByVal request As PolicyService.HasPendingOrQuoteImageByPolicyId.Request) As PolicyService.HasPendingOrQuoteImageByPolicyId.Response

		''' <summary>
		''' The async form of HasPendingOrQuoteImageByPolicyId.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginHasPendingOrQuoteImageByPolicyId(ByVal request As PolicyService.HasPendingOrQuoteImageByPolicyId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes HasPendingOrQuoteImageByPolicyId.
		''' </summary>
		Function EndHasPendingOrQuoteImageByPolicyId(ByVal e As IAsyncResult) As PolicyService.HasPendingOrQuoteImageByPolicyId.Response


		'LoadPackagePartList
		<System.ServiceModel.OperationContract()> _
		Function LoadPackagePartList(ByVal request As PolicyService.LoadPackagePartList.Request) As PolicyService.LoadPackagePartList.Response

		''' <summary>
		''' This pairs with LoadPackagePartList.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadPackagePartList(ByVal request As PolicyService.LoadPackagePartList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadPackagePartList.Response.
		''' </summary>
		Function EndLoadPackagePartList(ByVal e As IAsyncResult) As PolicyService.LoadPackagePartList.Response

		' GetVersionIdForPackagePart 
		<System.ServiceModel.OperationContract()>
		Function GetVersionIdForPackagePart(ByVal request As PolicyService.GetVersionIdForPackagePart.Request) As PolicyService.GetVersionIdForPackagePart.Response

		''' <summary>
		''' The parameter list continues onto the next line after a comma, which VB's implicit line
		''' continuation allows without an underscore.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginGetVersionIdForPackagePart(ByVal request As PolicyService.GetVersionIdForPackagePart.Request,
												ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes GetVersionIdForPackagePart.
		''' </summary>
		Function EndGetVersionIdForPackagePart(ByVal e As IAsyncResult) As PolicyService.GetVersionIdForPackagePart.Response

		' ImportPackagePart 
		<System.ServiceModel.OperationContract()> _
		Function ImportPackagePart(ByVal request As PolicyService.ImportPackagePart.Request) As PolicyService.ImportPackagePart.Response
		''' <summary>
		''' The parameters span two lines through implicit continuation after the comma; the
		''' attribute line above still uses an underscore.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginImportPackagePart(ByVal request As PolicyService.ImportPackagePart.Request,
												ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns ImportPackagePart.Response.
		''' </summary>
		Function EndImportPackagePart(ByVal e As IAsyncResult) As PolicyService.ImportPackagePart.Response

		'GetActiveRisksByClientId
		<System.ServiceModel.OperationContract()> _
		Function GetActiveRisksByClientId(ByVal request As PolicyService.GetActiveRisksByClientId.Request) As PolicyService.GetActiveRisksByClientId.Response

		''' <summary>
		''' The async form of GetActiveRisksByClientId.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginGetActiveRisksByClientId(ByVal request As PolicyService.GetActiveRisksByClientId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes GetActiveRisksByClientId.
		''' </summary>
		Function EndGetActiveRisksByClientId(ByVal e As IAsyncResult) As PolicyService.GetActiveRisksByClientId.Response


		' SearchPoliciesByAdditionalPolicyHolder
		<System.ServiceModel.OperationContract()>
		Function SearchByAdditionalPolicyHolder(ByVal request As Messages.PolicyService.SearchByAdditionalPolicyHolder.Request) As Messages.PolicyService.SearchByAdditionalPolicyHolder.Response

		''' <summary>
		''' The search operations below qualify their types through Messages.PolicyService. Because
		''' the enclosing namespace is Diamond.Common.Services.Interfaces, Messages resolves to
		''' Diamond.Common.Services.Messages. The operation's wire name is
		''' SearchByAdditionalPolicyHolder, taken from the method name rather than the heading
		''' comment.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSearchByAdditionalPolicyHolder(ByVal request As Messages.PolicyService.SearchByAdditionalPolicyHolder.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns SearchByAdditionalPolicyHolder.Response.
		''' </summary>
		Function EndSearchByAdditionalPolicyHolder(ByVal e As IAsyncResult) As Messages.PolicyService.SearchByAdditionalPolicyHolder.Response

		' SearchPoliciesByAddress
		<System.ServiceModel.OperationContract()> _
		Function SearchByAddress(ByVal request As Messages.PolicyService.SearchByAddress.Request) As Messages.PolicyService.SearchByAddress.Response

		''' <summary>
		''' This pairs with SearchByAddress; its operation name is SearchByAddress, not the name in
		''' the heading.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSearchByAddress(ByVal request As Messages.PolicyService.SearchByAddress.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes SearchByAddress.
		''' </summary>
		Function EndSearchByAddress(ByVal e As IAsyncResult) As Messages.PolicyService.SearchByAddress.Response

		' SearchPoliciesByDoingBusinessAs
		<System.ServiceModel.OperationContract()> _
		Function SearchByDoingBusinessAs(ByVal request As Messages.PolicyService.SearchByDoingBusinessAs.Request) As Messages.PolicyService.SearchByDoingBusinessAs.Response

		''' <summary>
		''' The async form of SearchByDoingBusinessAs.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSearchByDoingBusinessAs(ByVal request As Messages.PolicyService.SearchByDoingBusinessAs.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns SearchByDoingBusinessAs.Response.
		''' </summary>
		Function EndSearchByDoingBusinessAs(ByVal e As IAsyncResult) As Messages.PolicyService.SearchByDoingBusinessAs.Response

		' SearchPoliciesByFullName
		<System.ServiceModel.OperationContract()> _
		Function SearchByFullName(ByVal request As Messages.PolicyService.SearchByFullName.Request) As Messages.PolicyService.SearchByFullName.Response

		''' <summary>
		''' SearchByFullName and SearchByName below are distinct operations with distinct message
		''' types.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSearchByFullName(ByVal request As Messages.PolicyService.SearchByFullName.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes SearchByFullName.
		''' </summary>
		Function EndSearchByFullName(ByVal e As IAsyncResult) As Messages.PolicyService.SearchByFullName.Response

		' SearchPoliciesByName
		<System.ServiceModel.OperationContract()> _
		Function SearchByName(ByVal request As Messages.PolicyService.SearchByName.Request) As Messages.PolicyService.SearchByName.Response

		''' <summary>
		''' This pairs with SearchByName.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSearchByName(ByVal request As Messages.PolicyService.SearchByName.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns SearchByName.Response.
		''' </summary>
		Function EndSearchByName(ByVal e As IAsyncResult) As Messages.PolicyService.SearchByName.Response

		' SearchPoliciesByPhoneNumber
		<System.ServiceModel.OperationContract()> _
		Function SearchByPhoneNumber(ByVal request As Messages.PolicyService.SearchByPhoneNumber.Request) As Messages.PolicyService.SearchByPhoneNumber.Response

		''' <summary>
		''' The async form of SearchByPhoneNumber.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSearchByPhoneNumber(ByVal request As Messages.PolicyService.SearchByPhoneNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes SearchByPhoneNumber.
		''' </summary>
		Function EndSearchByPhoneNumber(ByVal e As IAsyncResult) As Messages.PolicyService.SearchByPhoneNumber.Response

		' SearchPoliciesByPolicyNumber
		<System.ServiceModel.OperationContract()> _
		Function SearchByPolicyNumber(ByVal request As Messages.PolicyService.SearchByPolicyNumber.Request) As Messages.PolicyService.SearchByPolicyNumber.Response

		''' <summary>
		''' This pairs with SearchByPolicyNumber. It is not the same operation as
		''' QueryForPolicyNumber or GetPolicyIdAndNumForPolicyNumber.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSearchByPolicyNumber(ByVal request As Messages.PolicyService.SearchByPolicyNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns SearchByPolicyNumber.Response.
		''' </summary>
		Function EndSearchByPolicyNumber(ByVal e As IAsyncResult) As Messages.PolicyService.SearchByPolicyNumber.Response

		' SearchPoliciesByQuoteNumber  
		<System.ServiceModel.OperationContract()>
		Function SearchByQuoteNumber(ByVal request As Messages.PolicyService.SearchByQuoteNumber.Request) As Messages.PolicyService.SearchByQuoteNumber.Response

		''' <summary>
		''' The async form of SearchByQuoteNumber.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginSearchByQuoteNumber(ByVal request As Messages.PolicyService.SearchByQuoteNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes SearchByQuoteNumber.
		''' </summary>
		Function EndSearchByQuoteNumber(ByVal e As IAsyncResult) As Messages.PolicyService.SearchByQuoteNumber.Response

		' SearchPoliciesByLoanNumber  
		<System.ServiceModel.OperationContract()>
		Function SearchByLoanNumber(ByVal request As Messages.PolicyService.SearchByLoanNumber.Request) As Messages.PolicyService.SearchByLoanNumber.Response

		''' <summary>
		''' This pairs with SearchByLoanNumber.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginSearchByLoanNumber(ByVal request As Messages.PolicyService.SearchByLoanNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns SearchByLoanNumber.Response.
		''' </summary>
		Function EndSearchByLoanNumber(ByVal e As IAsyncResult) As Messages.PolicyService.SearchByLoanNumber.Response

		' SearchPoliciesByTailNumber
		<System.ServiceModel.OperationContract()> _
		Function SearchByTailNumber(ByVal request As Messages.PolicyService.SearchByTailNumber.Request) As Messages.PolicyService.SearchByTailNumber.Response

		''' <summary>
		''' The async form of SearchByTailNumber.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSearchByTailNumber(ByVal request As Messages.PolicyService.SearchByTailNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes SearchByTailNumber.
		''' </summary>
		Function EndSearchByTailNumber(ByVal e As IAsyncResult) As Messages.PolicyService.SearchByTailNumber.Response

		' SearchPoliciesByClient
		<System.ServiceModel.OperationContract()> _
		Function SearchByClient(ByVal request As Messages.PolicyService.SearchByClient.Request) As Messages.PolicyService.SearchByClient.Response

		''' <summary>
		''' This pairs with SearchByClient.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSearchByClient(ByVal request As Messages.PolicyService.SearchByClient.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns SearchByClient.Response.
		''' </summary>
		Function EndSearchByClient(ByVal e As IAsyncResult) As Messages.PolicyService.SearchByClient.Response

		' Method Also Lives in ClientService
		<System.ServiceModel.OperationContract()> _
		Function LoadPolicySearchTypeViewableByUserCategoryList(ByVal request As Messages.PolicyService.LoadPolicySearchTypeViewableByUserCategoryList.Request) As Messages.PolicyService.LoadPolicySearchTypeViewableByUserCategoryList.Response

		''' <summary>
		''' The async form of LoadPolicySearchTypeViewableByUserCategoryList. Its message types come
		''' from the PolicyService message namespace.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadPolicySearchTypeViewableByUserCategoryList(ByVal request As Messages.PolicyService.LoadPolicySearchTypeViewableByUserCategoryList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadPolicySearchTypeViewableByUserCategoryList.Response.
		''' </summary>
		Function EndLoadPolicySearchTypeViewableByUserCategoryList(ByVal e As IAsyncResult) As Messages.PolicyService.LoadPolicySearchTypeViewableByUserCategoryList.Response

		' Method Also Lives in ClientService
		<System.ServiceModel.OperationContract()> _
		Function SavePolicySearchTypeViewableByUserCategory(ByVal request As Messages.PolicyService.SavePolicySearchTypeViewableByUserCategory.Request) As Messages.PolicyService.SavePolicySearchTypeViewableByUserCategory.Response

		''' <summary>
		''' This pairs with SavePolicySearchTypeViewableByUserCategory.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSavePolicySearchTypeViewableByUserCategory(ByVal request As Messages.PolicyService.SavePolicySearchTypeViewableByUserCategory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes SavePolicySearchTypeViewableByUserCategory.
		''' </summary>
		Function EndSavePolicySearchTypeViewableByUserCategory(ByVal e As IAsyncResult) As Messages.PolicyService.SavePolicySearchTypeViewableByUserCategory.Response

		' Method Also Lives in ClientService
		<System.ServiceModel.OperationContract()> _
		Function DeletePolicySearchTypeViewableByUserCategory(ByVal request As Messages.PolicyService.DeletePolicySearchTypeViewableByUserCategory.Request) As Messages.PolicyService.DeletePolicySearchTypeViewableByUserCategory.Response

		''' <summary>
		''' The async form of DeletePolicySearchTypeViewableByUserCategory.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginDeletePolicySearchTypeViewableByUserCategory(ByVal request As Messages.PolicyService.DeletePolicySearchTypeViewableByUserCategory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes DeletePolicySearchTypeViewableByUserCategory.
		''' </summary>
		Function EndDeletePolicySearchTypeViewableByUserCategory(ByVal e As IAsyncResult) As Messages.PolicyService.DeletePolicySearchTypeViewableByUserCategory.Response

		'Search case policies that have client links 
		<System.ServiceModel.OperationContract()> _
		Function SearchByManuallyCreatedClientIdentifier(ByVal request As Messages.PolicyService.SearchByManuallyCreatedClientIdentifier.Request) As Messages.PolicyService.SearchByManuallyCreatedClientIdentifier.Response

		''' <summary>
		''' This pairs with SearchByManuallyCreatedClientIdentifier through the derived name.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginSearchByManuallyCreatedClientIdentifier(ByVal request As Messages.PolicyService.SearchByManuallyCreatedClientIdentifier.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns SearchByManuallyCreatedClientIdentifier.Response.
		''' </summary>
		Function EndSearchByManuallyCreatedClientIdentifier(ByVal e As IAsyncResult) As Messages.PolicyService.SearchByManuallyCreatedClientIdentifier.Response

		' SearchPoliciesByCompanionPolicyNumber  
		<System.ServiceModel.OperationContract()>
		Function SearchByCompanionPolicyNumber(ByVal request As PolicyService.SearchByCompanionPolicyNumber.Request) As PolicyService.SearchByCompanionPolicyNumber.Response

		''' <summary>
		''' Unlike the neighbouring searches, this pair names its types through the imported
		''' PolicyService without the Messages qualifier.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginSearchByCompanionPolicyNumber(ByVal request As PolicyService.SearchByCompanionPolicyNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes SearchByCompanionPolicyNumber.
		''' </summary>
		Function EndSearchByCompanionPolicyNumber(ByVal e As IAsyncResult) As PolicyService.SearchByCompanionPolicyNumber.Response


		' SearchByEmailAddress
		<System.ServiceModel.OperationContract()>
		Function SearchByEmailAddress(ByVal request As Messages.PolicyService.SearchByEmailAddress.Request) As Messages.PolicyService.SearchByEmailAddress.Response

		''' <summary>
		''' The async form of SearchByEmailAddress.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginSearchByEmailAddress(ByVal request As Messages.PolicyService.SearchByEmailAddress.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns SearchByEmailAddress.Response.
		''' </summary>
		Function EndSearchByEmailAddress(ByVal e As IAsyncResult) As Messages.PolicyService.SearchByEmailAddress.Response

		' AcceptRejectQuote       
		<System.ServiceModel.OperationContract()>
		Function AcceptRejectQuote(ByVal request As PolicyService.AcceptRejectQuote.Request) As PolicyService.AcceptRejectQuote.Response

		''' <summary>
		''' This pairs with AcceptRejectQuote; one operation carries both outcomes through its
		''' single Request type.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginAcceptRejectQuote(ByVal request As PolicyService.AcceptRejectQuote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes AcceptRejectQuote.
		''' </summary>
		Function EndAcceptRejectQuote(ByVal e As IAsyncResult) As PolicyService.AcceptRejectQuote.Response

		' LoadOutsideAuditor
		<System.ServiceModel.OperationContract()>
		Function LoadOutsideAuditor(ByVal request As PolicyService.LoadOutsideAuditor.Request) As PolicyService.LoadOutsideAuditor.Response
		''' <summary>
		''' The async form of LoadOutsideAuditor. It is separate from the List and Names operations
		''' that follow.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginLoadOutsideAuditor(ByVal request As PolicyService.LoadOutsideAuditor.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadOutsideAuditor.Response.
		''' </summary>
		Function EndLoadOutsideAuditor(ByVal e As IAsyncResult) As PolicyService.LoadOutsideAuditor.Response

		' LoadOutsideAuditorList       
		<System.ServiceModel.OperationContract()>
		Function LoadOutsideAuditorList(ByVal request As PolicyService.LoadOutsideAuditorList.Request) As PolicyService.LoadOutsideAuditorList.Response
		''' <summary>
		''' This pairs with LoadOutsideAuditorList.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginLoadOutsideAuditorList(ByVal request As PolicyService.LoadOutsideAuditorList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes LoadOutsideAuditorList.
		''' </summary>
		Function EndLoadOutsideAuditorList(ByVal e As IAsyncResult) As PolicyService.LoadOutsideAuditorList.Response

		'	LoadOutsideAuditorNames
		<System.ServiceModel.OperationContract()> _
		Function LoadOutsideAuditorNames(ByVal request As PolicyService.LoadOutsideAuditorNames.Request) As PolicyService.LoadOutsideAuditorNames.Response
		''' <summary>
		''' The async form of LoadOutsideAuditorNames.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadOutsideAuditorNames(ByVal request As PolicyService.LoadOutsideAuditorNames.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadOutsideAuditorNames.Response.
		''' </summary>
		Function EndLoadOutsideAuditorNames(ByVal e As IAsyncResult) As PolicyService.LoadOutsideAuditorNames.Response

		' DeleteOutsideAuditor
		<System.ServiceModel.OperationContract()>
		Function DeleteOutsideAuditor(ByVal request As PolicyService.DeleteOutsideAuditor.Request) As PolicyService.DeleteOutsideAuditor.Response
		''' <summary>
		''' This pairs with DeleteOutsideAuditor.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginDeleteOutsideAuditor(ByVal request As PolicyService.DeleteOutsideAuditor.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes DeleteOutsideAuditor.
		''' </summary>
		Function EndDeleteOutsideAuditor(ByVal e As IAsyncResult) As PolicyService.DeleteOutsideAuditor.Response

		' SaveOutsideAuditor
		<System.ServiceModel.OperationContract()>
		Function SaveOutsideAuditor(ByVal request As PolicyService.SaveOutsideAuditor.Request) As PolicyService.SaveOutsideAuditor.Response
		''' <summary>
		''' The async form of SaveOutsideAuditor.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginSaveOutsideAuditor(ByVal request As PolicyService.SaveOutsideAuditor.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns SaveOutsideAuditor.Response.
		''' </summary>
		Function EndSaveOutsideAuditor(ByVal e As IAsyncResult) As PolicyService.SaveOutsideAuditor.Response

		' IsExternalPolicy
		<System.ServiceModel.OperationContract()>
		Function IsExternalPolicy(ByVal request As PolicyService.IsExternalPolicy.Request) As PolicyService.IsExternalPolicy.Response

		''' <summary>
		''' This pairs with IsExternalPolicy.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		 Function BeginIsExternalPolicy(ByVal request As PolicyService.IsExternalPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes IsExternalPolicy.
		''' </summary>
		Function EndIsExternalPolicy(ByVal e As IAsyncResult) As PolicyService.IsExternalPolicy.Response

		'SmallSave
		<System.ServiceModel.OperationContract()> _
		Function SmallSave(ByVal request As PolicyService.SmallSave.Request) As PolicyService.SmallSave.Response

		''' <summary>
		''' The async form of SmallSave.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSmallSave(ByVal request As PolicyService.SmallSave.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns SmallSave.Response.
		''' </summary>
		Function EndSmallSave(ByVal e As IAsyncResult) As PolicyService.SmallSave.Response

		'SmallLoad
		<System.ServiceModel.OperationContract()> _
		Function SmallLoad(ByVal request As PolicyService.SmallLoad.Request) As PolicyService.SmallLoad.Response

		''' <summary>
		''' This pairs with SmallLoad, whose message types are separate from SmallSave's.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSmallLoad(ByVal request As PolicyService.SmallLoad.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes SmallLoad.
		''' </summary>
		Function EndSmallLoad(ByVal e As IAsyncResult) As PolicyService.SmallLoad.Response

		' QueuePolicyForExport
		<System.ServiceModel.OperationContract()>
		Function QueuePolicyForExport(ByVal request As PolicyService.QueuePolicyForExport.Request) As PolicyService.QueuePolicyForExport.Response

		''' <summary>
		''' The async form of QueuePolicyForExport.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginQueuePolicyForExport(ByVal request As PolicyService.QueuePolicyForExport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns QueuePolicyForExport.Response.
		''' </summary>
		Function EndQueuePolicyForExport(ByVal e As IAsyncResult) As PolicyService.QueuePolicyForExport.Response


		'UndenyPolicy
		<System.ServiceModel.OperationContract()>
		Function UndenyPolicy(ByVal request As PolicyService.UndenyPolicy.Request) As PolicyService.UndenyPolicy.Response

		''' <summary>
		''' This pairs with UndenyPolicy.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginUndenyPolicy(ByVal request As PolicyService.UndenyPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes UndenyPolicy.
		''' </summary>
		Function EndUndenyPolicy(ByVal e As IAsyncResult) As PolicyService.UndenyPolicy.Response

		' UpdateAgencyOnPolicy
		<System.ServiceModel.OperationContract()>
		Function UpdateAgencyOnPolicy(ByVal request As PolicyService.UpdateAgencyOnPolicy.Request) As PolicyService.UpdateAgencyOnPolicy.Response

		''' <summary>
		''' The async form of UpdateAgencyOnPolicy.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		 Function BeginUpdateAgencyOnPolicy(ByVal request As PolicyService.UpdateAgencyOnPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns UpdateAgencyOnPolicy.Response.
		''' </summary>
		Function EndUpdateAgencyOnPolicy(ByVal e As IAsyncResult) As PolicyService.UpdateAgencyOnPolicy.Response

		' UpdatePolicyHolderNameAndAddress
		<System.ServiceModel.OperationContract()>
		Function UpdatePolicyHolderNameAndAddress(ByVal request As PolicyService.UpdatePolicyHolderNameAndAddress.Request) As PolicyService.UpdatePolicyHolderNameAndAddress.Response

		''' <summary>
		''' This pairs with UpdatePolicyHolderNameAndAddress.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginUpdatePolicyHolderNameAndAddress(ByVal request As PolicyService.UpdatePolicyHolderNameAndAddress.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes UpdatePolicyHolderNameAndAddress.
		''' </summary>
		Function EndUpdatePolicyHolderNameAndAddress(ByVal e As IAsyncResult) As PolicyService.UpdatePolicyHolderNameAndAddress.Response

		'LoadFilingHistory
		<System.ServiceModel.OperationContract()> _
		Function LoadFilingHistory(ByVal request As PolicyService.LoadFilingHistory.Request) As PolicyService.LoadFilingHistory.Response
		''' <summary>
		''' The async form of LoadFilingHistory.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadFilingHistory(ByVal request As PolicyService.LoadFilingHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadFilingHistory.Response.
		''' </summary>
		Function EndLoadFilingHistory(ByVal e As IAsyncResult) As PolicyService.LoadFilingHistory.Response


		'SaveFilingHistory
		<System.ServiceModel.OperationContract()> _
		Function SaveFilingHistory(ByVal request As PolicyService.SaveFilingHistory.Request) As PolicyService.SaveFilingHistory.Response
		''' <summary>
		''' This pairs with SaveFilingHistory.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSaveFilingHistory(ByVal request As PolicyService.SaveFilingHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes SaveFilingHistory.
		''' </summary>
		Function EndSaveFilingHistory(ByVal e As IAsyncResult) As PolicyService.SaveFilingHistory.Response

		'LoadFilingInfo
		<System.ServiceModel.OperationContract()> _
		Function LoadFilingInfo(ByVal request As PolicyService.LoadFilingInfo.Request) As PolicyService.LoadFilingInfo.Response
		''' <summary>
		''' LoadFilingInfo is separate from LoadFilingHistory, with its own message types.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadFilingInfo(ByVal request As PolicyService.LoadFilingInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadFilingInfo.Response.
		''' </summary>
		Function EndLoadFilingInfo(ByVal e As IAsyncResult) As PolicyService.LoadFilingInfo.Response

		'SaveFilingInfo 
		<System.ServiceModel.OperationContract()> _
		Function SaveFilingInfo(ByVal request As PolicyService.SaveFilingInfo.Request) As PolicyService.SaveFilingInfo.Response
		''' <summary>
		''' The async form of SaveFilingInfo.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSaveFilingInfo(ByVal request As PolicyService.SaveFilingInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes SaveFilingInfo.
		''' </summary>
		Function EndSaveFilingInfo(ByVal e As IAsyncResult) As PolicyService.SaveFilingInfo.Response

		' DataFill
		<System.ServiceModel.OperationContract()> _
		Function DataFill(ByVal request As PolicyService.DataFill.Request) As PolicyService.DataFill.Response
		''' <summary>
		''' The callback and state parameters continue on the next line through implicit
		''' continuation after the comma.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginDataFill(ByVal request As PolicyService.DataFill.Request,
			   ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns DataFill.Response.
		''' </summary>
		Function EndDataFill(ByVal e As IAsyncResult) As PolicyService.DataFill.Response

		' SR2226Import
		<System.ServiceModel.OperationContract()> _
		Function SR2226Import(ByVal request As PolicyService.SR2226Import.Request) As PolicyService.SR2226Import.Response
		''' <summary>
		''' This pairs with SR2226Import. The name after "Begin" keeps its digits exactly so that
		''' WCF matches it.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSR2226Import(ByVal request As PolicyService.SR2226Import.Request,
			   ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes SR2226Import.
		''' </summary>
		Function EndSR2226Import(ByVal e As IAsyncResult) As PolicyService.SR2226Import.Response

		'SaveRate
		<System.ServiceModel.OperationContract()>
		Function SaveRate(ByVal request As PolicyService.SaveRate.Request) As PolicyService.SaveRate.Response

		''' <summary>
		''' The async form of SaveRate. It is separate from SaveRateIssue, which follows.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginSaveRate(ByVal request As PolicyService.SaveRate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns SaveRate.Response.
		''' </summary>
		Function EndSaveRate(ByVal e As IAsyncResult) As PolicyService.SaveRate.Response

		'SaveRateIssue
		<System.ServiceModel.OperationContract()>
		Function SaveRateIssue(ByVal request As PolicyService.SaveRateIssue.Request) As PolicyService.SaveRateIssue.Response

		''' <summary>
		''' This pairs with SaveRateIssue.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginSaveRateIssue(ByVal request As PolicyService.SaveRateIssue.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes SaveRateIssue.
		''' </summary>
		Function EndSaveRateIssue(ByVal e As IAsyncResult) As PolicyService.SaveRateIssue.Response

		' UpdateReferredBy
		<System.ServiceModel.OperationContract()>
		Function UpdateReferredBy(ByVal request As PolicyService.UpdateReferredBy.Request) As PolicyService.UpdateReferredBy.Response

		''' <summary>
		''' The async form of UpdateReferredBy.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginUpdateReferredBy(ByVal request As PolicyService.UpdateReferredBy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns UpdateReferredBy.Response.
		''' </summary>
		Function EndUpdateReferredBy(ByVal e As IAsyncResult) As PolicyService.UpdateReferredBy.Response

		'DefaultFirstLocation
		<System.ServiceModel.OperationContract()> _
		Function DefaultFirstLocation(ByVal request As PolicyService.DefaultFirstLocation.Request) As PolicyService.DefaultFirstLocation.Response

		''' <summary>
		''' This pairs with DefaultFirstLocation.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginDefaultFirstLocation(ByVal request As PolicyService.DefaultFirstLocation.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes DefaultFirstLocation.
		''' </summary>
		Function EndDefaultFirstLocation(ByVal e As IAsyncResult) As PolicyService.DefaultFirstLocation.Response

		'	CoverageDeleteWarning
		<System.ServiceModel.OperationContract()> _
		Function CoverageDeleteWarning(ByVal request As PolicyService.CoverageDeleteWarning.Request) As PolicyService.CoverageDeleteWarning.Response

		''' <summary>
		''' The async form of CoverageDeleteWarning.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginCoverageDeleteWarning(ByVal request As PolicyService.CoverageDeleteWarning.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns CoverageDeleteWarning.Response.
		''' </summary>
		Function EndCoverageDeleteWarning(ByVal e As IAsyncResult) As PolicyService.CoverageDeleteWarning.Response

		' LookupMultiPolicyDiscountPolicies
		<System.ServiceModel.OperationContract()>
		Function LookupMultiPolicyDiscountPolicies(ByVal request As PolicyService.LookupMultiPolicyDiscountPolicies.Request) As PolicyService.LookupMultiPolicyDiscountPolicies.Response

		''' <summary>
		''' This pairs with LookupMultiPolicyDiscountPolicies.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginLookupMultiPolicyDiscountPolicies(ByVal request As PolicyService.LookupMultiPolicyDiscountPolicies.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes LookupMultiPolicyDiscountPolicies.
		''' </summary>
		Function EndLookupMultiPolicyDiscountPolicies(ByVal e As IAsyncResult) As PolicyService.LookupMultiPolicyDiscountPolicies.Response

		'	SetPolicyLock
		<System.ServiceModel.OperationContract()> _
		Function SetPolicyLock(ByVal request As PolicyService.SetPolicyLock.Request) As PolicyService.SetPolicyLock.Response

		''' <summary>
		''' The async form of SetPolicyLock.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginSetPolicyLock(ByVal request As PolicyService.SetPolicyLock.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns SetPolicyLock.Response.
		''' </summary>
		Function EndSetPolicyLock(ByVal e As IAsyncResult) As PolicyService.SetPolicyLock.Response

		'	DeletePendingImage
		<System.ServiceModel.OperationContract()> _
		Function DeletePendingImage(ByVal request As PolicyService.DeletePendingImage.Request) As PolicyService.DeletePendingImage.Response

		''' <summary>
		''' This pairs with DeletePendingImage. It is distinct from AcquirePendingImage, which has
		''' its own message types.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginDeletePendingImage(ByVal request As PolicyService.DeletePendingImage.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes DeletePendingImage.
		''' </summary>
		Function EndDeletePendingImage(ByVal e As IAsyncResult) As PolicyService.DeletePendingImage.Response

		'FraudPreventionApproveEntitySearchLogRecord	
		<System.ServiceModel.OperationContract()>
		Function FraudPreventionApproveEntitySearchLogRecord(ByVal request As PolicyService.FraudPreventionApproveEntitySearchLogRecord.Request) As PolicyService.FraudPreventionApproveEntitySearchLogRecord.Response

		''' <summary>
		''' The async form of FraudPreventionApproveEntitySearchLogRecord.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginFraudPreventionApproveEntitySearchLogRecord(ByVal request As PolicyService.FraudPreventionApproveEntitySearchLogRecord.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns FraudPreventionApproveEntitySearchLogRecord.Response.
		''' </summary>
		Function EndFraudPreventionApproveEntitySearchLogRecord(ByVal e As IAsyncResult) As PolicyService.FraudPreventionApproveEntitySearchLogRecord.Response

		' FraudPreventionLoadRestrictedEntityListEntryList 
		<System.ServiceModel.OperationContract()>
		Function FraudPreventionLoadRestrictedEntityListEntries(ByVal request As PolicyService.FraudPreventionLoadRestrictedEntityListEntries.Request) As PolicyService.FraudPreventionLoadRestrictedEntityListEntries.Response

		''' <summary>
		''' The operation name is FraudPreventionLoadRestrictedEntityListEntries, taken from the
		''' method name, not from the heading comment above it.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginFraudPreventionLoadRestrictedEntityListEntries(ByVal request As PolicyService.FraudPreventionLoadRestrictedEntityListEntries.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes FraudPreventionLoadRestrictedEntityListEntries.
		''' </summary>
		Function EndFraudPreventionLoadRestrictedEntityListEntries(ByVal e As IAsyncResult) As PolicyService.FraudPreventionLoadRestrictedEntityListEntries.Response

		'FraudPreventionLoadEntitySearchLogRecords
		<System.ServiceModel.OperationContract()>
		Function FraudPreventionLoadEntitySearchLogRecords(ByVal request As PolicyService.FraudPreventionLoadEntitySearchLogRecords.Request) As PolicyService.FraudPreventionLoadEntitySearchLogRecords.Response

		''' <summary>
		''' This pairs with FraudPreventionLoadEntitySearchLogRecords.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginFraudPreventionLoadEntitySearchLogRecords(ByVal request As PolicyService.FraudPreventionLoadEntitySearchLogRecords.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns FraudPreventionLoadEntitySearchLogRecords.Response.
		''' </summary>
		Function EndFraudPreventionLoadEntitySearchLogRecords(ByVal e As IAsyncResult) As PolicyService.FraudPreventionLoadEntitySearchLogRecords.Response


		'FraudPreventionLoadSearchConfigurations
		<System.ServiceModel.OperationContract()>
		Function FraudPreventionLoadSearchConfigurations(ByVal request As PolicyService.FraudPreventionLoadSearchConfigurations.Request) As PolicyService.FraudPreventionLoadSearchConfigurations.Response

		''' <summary>
		''' The async form of FraudPreventionLoadSearchConfigurations.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginFraudPreventionLoadSearchConfigurations(ByVal request As PolicyService.FraudPreventionLoadSearchConfigurations.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes FraudPreventionLoadSearchConfigurations.
		''' </summary>
		Function EndFraudPreventionLoadSearchConfigurations(ByVal e As IAsyncResult) As PolicyService.FraudPreventionLoadSearchConfigurations.Response

		'FraudPreventionUpdateRestrictedEntityListEntry
		<System.ServiceModel.OperationContract()>
		Function FraudPreventionUpdateRestrictedEntityListEntry(ByVal request As PolicyService.FraudPreventionUpdateRestrictedEntityListEntry.Request) As PolicyService.FraudPreventionUpdateRestrictedEntityListEntry.Response

		''' <summary>
		''' This pairs with FraudPreventionUpdateRestrictedEntityListEntry.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginFraudPreventionUpdateRestrictedEntityListEntry(ByVal request As PolicyService.FraudPreventionUpdateRestrictedEntityListEntry.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns FraudPreventionUpdateRestrictedEntityListEntry.Response.
		''' </summary>
		Function EndFraudPreventionUpdateRestrictedEntityListEntry(ByVal e As IAsyncResult) As PolicyService.FraudPreventionUpdateRestrictedEntityListEntry.Response


		' FraudPreventionUpdateSearchConfiguration
		<System.ServiceModel.OperationContract()>
		Function FraudPreventionUpdateSearchConfiguration(ByVal request As PolicyService.FraudPreventionUpdateSearchConfiguration.Request) As PolicyService.FraudPreventionUpdateSearchConfiguration.Response

		''' <summary>
		''' The async form of FraudPreventionUpdateSearchConfiguration.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginFraudPreventionUpdateSearchConfiguration(ByVal request As PolicyService.FraudPreventionUpdateSearchConfiguration.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes FraudPreventionUpdateSearchConfiguration.
		''' </summary>
		Function EndFraudPreventionUpdateSearchConfiguration(ByVal e As IAsyncResult) As PolicyService.FraudPreventionUpdateSearchConfiguration.Response

		'CalculateCurrentLossRatio
		<System.ServiceModel.OperationContract()>
		Function CalculateCurrentLossRatio(ByVal request As PolicyService.CalculateCurrentLossRatio.Request) As PolicyService.CalculateCurrentLossRatio.Response

		''' <summary>
		''' This pairs with CalculateCurrentLossRatio.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginCalculateCurrentLossRatio(ByVal request As PolicyService.CalculateCurrentLossRatio.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns CalculateCurrentLossRatio.Response.
		''' </summary>
		Function EndCalculateCurrentLossRatio(ByVal e As IAsyncResult) As PolicyService.CalculateCurrentLossRatio.Response

		'LoadRuleLogEntries
		<System.ServiceModel.OperationContract()>
		Function RuleLogLoad(ByVal request As PolicyService.RuleLogLoad.Request) As PolicyService.RuleLogLoad.Response

		''' <summary>
		''' The operation is named RuleLogLoad after the method, not after the heading comment
		''' above, so clients call RuleLogLoad.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginRuleLogLoad(ByVal request As PolicyService.RuleLogLoad.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes RuleLogLoad.
		''' </summary>
		Function EndRuleLogLoad(ByVal e As IAsyncResult) As PolicyService.RuleLogLoad.Response

		'LoadRecentOverriddenRules
		<System.ServiceModel.OperationContract()>
		Function RuleOverrideLoad(ByVal request As PolicyService.RuleOverrideLoad.Request) As PolicyService.RuleOverrideLoad.Response

		''' <summary>
		''' As with RuleLogLoad, the operation name is RuleOverrideLoad, taken from the method, not
		''' from the heading.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginRuleOverrideLoad(ByVal request As PolicyService.RuleOverrideLoad.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns RuleOverrideLoad.Response.
		''' </summary>
		Function EndRuleOverrideLoad(ByVal e As IAsyncResult) As PolicyService.RuleOverrideLoad.Response

		' LoadTermInformation
		<System.ServiceModel.OperationContract()> _
		Function LoadTermInformation(ByVal request As PolicyService.LoadTermInformation.Request) As PolicyService.LoadTermInformation.Response

		''' <summary>
		''' The async form of LoadTermInformation.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadTermInformation(ByVal request As PolicyService.LoadTermInformation.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes LoadTermInformation.
		''' </summary>
		Function EndLoadTermInformation(ByVal e As IAsyncResult) As PolicyService.LoadTermInformation.Response

		'GetMiscellaneousCharges
		<System.ServiceModel.OperationContract()> _
		Function GetMiscellaneousCharges(ByVal request As PolicyService.GetMiscellaneousCharges.Request) As PolicyService.GetMiscellaneousCharges.Response

		''' <summary>
		''' This pairs with GetMiscellaneousCharges. It is separate from LoadExistingMiscCharges,
		''' which follows.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginGetMiscellaneousCharges(ByVal request As PolicyService.GetMiscellaneousCharges.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns GetMiscellaneousCharges.Response.
		''' </summary>
		Function EndGetMiscellaneousCharges(ByVal e As IAsyncResult) As PolicyService.GetMiscellaneousCharges.Response

		' LoadExistingMiscCharges  
		<System.ServiceModel.OperationContract()>
		Function LoadExistingMiscCharges(ByVal request As PolicyService.LoadExistingMiscCharges.Request) As PolicyService.LoadExistingMiscCharges.Response

		''' <summary>
		''' The async form of LoadExistingMiscCharges.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginLoadExistingMiscCharges(ByVal request As PolicyService.LoadExistingMiscCharges.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes LoadExistingMiscCharges.
		''' </summary>
		Function EndLoadExistingMiscCharges(ByVal e As IAsyncResult) As PolicyService.LoadExistingMiscCharges.Response


		' Load Policy Activities
		<System.ServiceModel.OperationContract()>
		Function LoadPolicyActivities(ByVal request As PolicyService.LoadPolicyActivities.Request) As PolicyService.LoadPolicyActivities.Response

		'LoadAgencyDashboardData
		<System.ServiceModel.OperationContract()> _
		Function LoadAgencyDashboardData(ByVal request As PolicyService.LoadAgencyDashboardData.Request) As PolicyService.LoadAgencyDashboardData.Response

		'LookupPolicyPromo
		<System.ServiceModel.OperationContract()>
		Function LookupPolicyPromo(ByVal request As PolicyService.LookupPolicyPromo.Request) As PolicyService.LookupPolicyPromo.Response

		''' <summary>
		''' LoadPolicyActivities and LoadAgencyDashboardData, just above, have no Begin/End pair, so
		''' this contract offers them only synchronously. LookupPolicyPromo has both forms.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginLookupPolicyPromo(ByVal request As PolicyService.LookupPolicyPromo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LookupPolicyPromo.Response.
		''' </summary>
		Function EndLookupPolicyPromo(ByVal e As IAsyncResult) As PolicyService.LookupPolicyPromo.Response

		'LoadPolicyPromoCategoriesFilteredByPolicyPromoType
		<System.ServiceModel.OperationContract()>
		Function LoadPolicyPromoCategoriesFilteredByPolicyPromoType(ByVal request As PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoType.Request) As PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoType.Response

		''' <summary>
		''' This pairs with the singular LoadPolicyPromoCategoriesFilteredByPolicyPromoType. The
		''' plural operation below is a separate one.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginLoadPolicyPromoCategoriesFilteredByPolicyPromoType(ByVal request As PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes LoadPolicyPromoCategoriesFilteredByPolicyPromoType.
		''' </summary>
		Function EndLoadPolicyPromoCategoriesFilteredByPolicyPromoType(ByVal e As IAsyncResult) As PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoType.Response

		'LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes
		<System.ServiceModel.OperationContract()>
		Function LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes(ByVal request As PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes.Request) As PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes.Response

		''' <summary>
		''' This pairs with the plural LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes, which
		''' has its own Request and Response.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginLoadPolicyPromoCategoriesFilteredByPolicyPromoTypes(ByVal request As PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes.Response.
		''' </summary>
		Function EndLoadPolicyPromoCategoriesFilteredByPolicyPromoTypes(ByVal e As IAsyncResult) As PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes.Response

		' LoadClientSnapshot
		<System.ServiceModel.OperationContract()>
		Function LoadClientSnapshot(ByVal request As PolicyService.LoadClientSnapshot.Request) As PolicyService.LoadClientSnapshot.Response

		''' <summary>
		''' The async form of LoadClientSnapshot.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginLoadClientSnapshot(ByVal request As PolicyService.LoadClientSnapshot.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes LoadClientSnapshot.
		''' </summary>
		Function EndLoadClientSnapshot(ByVal e As IAsyncResult) As PolicyService.LoadClientSnapshot.Response

		' LoadChangedImagesByDate
		<System.ServiceModel.OperationContract()>
		Function LoadChangedImagesByDate(ByVal request As PolicyService.LoadChangedImagesByDate.Request) As PolicyService.LoadChangedImagesByDate.Response

		''' <summary>
		''' This pairs with LoadChangedImagesByDate.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)> _
		Function BeginLoadChangedImagesByDate(ByVal request As PolicyService.LoadChangedImagesByDate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This returns LoadChangedImagesByDate.Response.
		''' </summary>
		Function EndLoadChangedImagesByDate(ByVal e As IAsyncResult) As PolicyService.LoadChangedImagesByDate.Response

		'GetStartingImageForRenewalVersion
		<System.ServiceModel.OperationContract()>
		Function GetStartingImageForRenewalVersion(ByVal request As PolicyService.GetStartingImageForRenewalVersion.Request) As PolicyService.GetStartingImageForRenewalVersion.Response

		'GetThirdPartyPaymentURL
		<System.ServiceModel.OperationContract()>
		Function GetThirdPartyPaymentURL(ByVal request As PolicyService.GetThirdPartyPaymentURL.Request) As PolicyService.GetThirdPartyPaymentURL.Response

		''' <summary>
		''' GetStartingImageForRenewalVersion, just above, has only the synchronous form.
		''' GetThirdPartyPaymentURL has both.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginGetThirdPartyPaymentURL(ByVal request As PolicyService.GetThirdPartyPaymentURL.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes GetThirdPartyPaymentURL.
		''' </summary>
		Function EndGetThirdPartyPaymentURL(ByVal e As IAsyncResult) As PolicyService.GetThirdPartyPaymentURL.Response

		'AttachPrintToPolicyAtSubmit
		<System.ServiceModel.OperationContract()>
		Function AttachPrintToPolicyAtSubmit(ByVal request As PolicyService.AttachPrintToPolicyAtSubmit.Request) As PolicyService.AttachPrintToPolicyAtSubmit.Response

		''' <summary>
		''' The async form of AttachPrintToPolicyAtSubmit. It is separate from AttachForms.
		''' </summary>
		<System.ServiceModel.OperationContract(AsyncPattern:=True)>
		Function BeginAttachPrintToPolicyAtSubmit(ByVal request As PolicyService.AttachPrintToPolicyAtSubmit.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

		''' <summary>
		''' This completes AttachPrintToPolicyAtSubmit. Every operation declared after this pair is
		''' synchronous only, so callers of those must block or supply their own threading.
		''' </summary>
		Function EndAttachPrintToPolicyAtSubmit(ByVal e As IAsyncResult) As PolicyService.AttachPrintToPolicyAtSubmit.Response

		'ConvertMonolinePolicyIntoPackagePolicy
		<System.ServiceModel.OperationContract()>
		Function ConvertMonolinePolicyIntoPackagePolicy(ByVal request As PolicyService.ConvertMonolinePolicyIntoPackagePolicy.Request) As PolicyService.ConvertMonolinePolicyIntoPackagePolicy.Response

		'GetLimitedAgencyInfo
		<System.ServiceModel.OperationContract()>
		Function GetLimitedAgencyInfo(ByVal request As PolicyService.GetLimitedAgencyInfo.Request) As PolicyService.GetLimitedAgencyInfo.Response

		' ChangeDelayPrintFlag
		<System.ServiceModel.OperationContract()>
		Function ChangeDelayPrintFlag(ByVal request As PolicyService.ChangeDelayPrintFlag.Request) As PolicyService.ChangeDelayPrintFlag.Response

		' GetThirdPartyDesigneeCount
		<System.ServiceModel.OperationContract()>
		Function GetThirdPartyDesigneeCount(ByVal request As PolicyService.GetThirdPartyDesigneeCount.Request) As PolicyService.GetThirdPartyDesigneeCount.Response

		' CreateImportHistory
		<System.ServiceModel.OperationContract()>
		Function CreateImportHistory(ByVal request As PolicyService.CreateImportHistory.Request) As PolicyService.CreateImportHistory.Response

		'LoadImportHistory
		<System.ServiceModel.OperationContract()>
		Function LoadImportHistory(ByVal request As PolicyService.LoadImportHistory.Request) As PolicyService.LoadImportHistory.Response


		' RateIssueNegotiationPolicies  
		<System.ServiceModel.OperationContract()>
		Function RateIssueNegotiationPolicies(ByVal request As PolicyService.RateIssueNegotiationPolicies.Request) As PolicyService.RateIssueNegotiationPolicies.Response

	End Interface
End Namespace
