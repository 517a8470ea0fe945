Imports Diamond.Common.Services.Messages
#Region " Imports "

Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.TransactionService

#End Region

Namespace Global.Diamond.Common.Services.Interfaces
    ''' <summary>
    ''' Every operation takes one Request and returns one Response type from the TransactionService
    ''' messages namespace, serialized by the DataContractSerializer. Adding a parameter to a method
    ''' here changes that operation's message shape for every client, while a new field on a message
    ''' type leaves the signature unchanged.
    ''' </summary>
    <ServiceContract(), DataContractFormat()> _
    Public Interface ITransactionService
        Inherits IServiceBaseWithIDisposable

#Region " Methods "

#Region " GetOutofSeqInfo() "

        ''' <summary>
        ''' Each operation's wire name comes from its method name as written, so the action ends in
        ''' "ITransactionService/GetOutofSeqInfo" with this exact casing. VB would accept a recased
        ''' name, but existing clients would no longer match the action.
        ''' </summary>
        <OperationContract()> _
                Function GetOutofSeqInfo( _
        ByVal request As GetOutOfSeqInfo.Request) _
                As GetOutOfSeqInfo.Response

        ''' <summary>
        ''' WCF pairs a Begin method marked AsyncPattern with the synchronous method named by what
        ''' remains after dropping "Begin", so both describe one operation. Both must therefore keep
        ''' the same request and response types. The last two parameters must stay AsyncCallback and
        ''' the state Object, in that order.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginGetOutofSeqInfo( _
        ByVal request As GetOutOfSeqInfo.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' End methods carry no OperationContract attribute, because WCF finds each one by name
        ''' from its Begin method. Contract loading fails if an End method is missing or renamed on
        ''' its own. It must return the same Response type as the synchronous call.
        ''' </summary>
        Function EndGetOutofSeqInfo( _
        ByVal e As IAsyncResult) _
                As GetOutOfSeqInfo.Response

#End Region

#Region " GetSubmitTransInfo() "

        ''' <summary>
        ''' The request reaches the service as an element named after the request parameter, inside
        ''' a wrapper named after the operation, so renaming that parameter breaks existing clients
        ''' even though its type is unchanged.
        ''' </summary>
        <OperationContract()> _
                Function GetSubmitTransInfo( _
        ByVal request As GetSubmitTransInfo.Request) _
                As GetSubmitTransInfo.Response

        ''' <summary>
        ''' The action for this form is the same as for GetSubmitTransInfo, because the Begin prefix
        ''' is dropped when the operation is named. The callback and state parameters never travel
        ''' on the wire.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginGetSubmitTransInfo( _
        ByVal request As GetSubmitTransInfo.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' Passing the IAsyncResult from BeginGetSubmitTransInfo returns the Response. With a
        ''' standard WCF client, a fault or communication error from the call is raised here rather
        ''' than from the Begin method.
        ''' </summary>
        Function EndGetSubmitTransInfo( _
        ByVal e As IAsyncResult) _
                As GetSubmitTransInfo.Response

#End Region

#Region " ProcessCompanySpecificWarningsAtSubmission() "

        ''' <summary>
        ''' The whole method name is also the wire operation name and the request wrapper element,
        ''' so clients depend on every character of it.
        ''' </summary>
        <OperationContract()> _
                Function ProcessCompanySpecificWarningsAtSubmission( _
        ByVal request As ProcessCompanySpecificWarningsAtSubmission.Request) _
                As ProcessCompanySpecificWarningsAtSubmission.Response

        ''' <summary>
        ''' Control returns at once with an IAsyncResult. The callback runs when the call completes,
        ''' and the last argument comes back through the result's AsyncState property.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginProcessCompanySpecificWarningsAtSubmission( _
        ByVal request As ProcessCompanySpecificWarningsAtSubmission.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' Each Begin call is meant to be finished by one End call with the same IAsyncResult.
        ''' Calling End before completion blocks until the Response is ready.
        ''' </summary>
        Function EndProcessCompanySpecificWarningsAtSubmission( _
        ByVal e As IAsyncResult) _
                As ProcessCompanySpecificWarningsAtSubmission.Response

#End Region

#Region " GetSubmitAppInfo() "

        ''' <summary>
        ''' The Response is returned as an element named after the operation with a Result suffix,
        ''' so changing the return type changes that element's content for every client.
        ''' </summary>
        <OperationContract()> _
                Function GetSubmitAppInfo( _
        ByVal request As GetSubmitAppInfo.Request) _
                As GetSubmitAppInfo.Response

        ''' <summary>
        ''' The request parameter keeps the same name and type as in GetSubmitAppInfo, so both forms
        ''' describe one request message part.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginGetSubmitAppInfo( _
        ByVal request As GetSubmitAppInfo.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' A client that started the call with BeginGetSubmitAppInfo gets its
        ''' GetSubmitAppInfo.Response only through this method.
        ''' </summary>
        Function EndGetSubmitAppInfo( _
        ByVal e As IAsyncResult) _
                As GetSubmitAppInfo.Response

#End Region

#Region " GetFirstNonProRataEffDate() "

        ''' <summary>
        ''' The unqualified message type names here rely on the Imports of the TransactionService
        ''' messages namespace at the top of the file.
        ''' </summary>
        <OperationContract()> _
                Function GetFirstNonProRataEffDate( _
        ByVal request As GetFirstNonProRataEffDate.Request) _
                As GetFirstNonProRataEffDate.Response

        ''' <summary>
        ''' This returns before the service replies. The caller must keep the IAsyncResult and later
        ''' pass it to EndGetFirstNonProRataEffDate.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginGetFirstNonProRataEffDate( _
        ByVal request As GetFirstNonProRataEffDate.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' This yields the same GetFirstNonProRataEffDate.Response that a synchronous call would,
        ''' and the End method adds no data of its own.
        ''' </summary>
        Function EndGetFirstNonProRataEffDate( _
        ByVal e As IAsyncResult) _
                As GetFirstNonProRataEffDate.Response

#End Region

#Region " AdjustExpDateToMatchOriginalInceptionDate() "

        ''' <summary>
        ''' Operation names in a contract must be unique, so this method cannot be overloaded with
        ''' another request type; a new input shape needs a differently named operation.
        ''' </summary>
        <OperationContract()> _
                Function AdjustExpDateToMatchOriginalInceptionDate( _
        ByVal request As AdjustExpDateToMatchOriginalInceptionDate.Request) _
                As AdjustExpDateToMatchOriginalInceptionDate.Response

        ''' <summary>
        ''' A client proxy built from this contract sees one operation here, not two, because this
        ''' Begin form maps onto the synchronous method above.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginAdjustExpDateToMatchOriginalInceptionDate( _
        ByVal request As AdjustExpDateToMatchOriginalInceptionDate.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' If the callback passed to the Begin method was Nothing, the caller must still call this
        ''' method itself to collect the Response.
        ''' </summary>
        Function EndAdjustExpDateToMatchOriginalInceptionDate( _
        ByVal e As IAsyncResult) _
                As AdjustExpDateToMatchOriginalInceptionDate.Response

#End Region

#Region " ProcessQuotePurge() "

        ''' <summary>
        ''' The synchronous and asynchronous forms share one action, so the service receives the
        ''' same message whichever form the client uses.
        ''' </summary>
        <OperationContract()> _
                Function ProcessQuotePurge( _
        ByVal request As ProcessQuotePurge.Request) _
                As ProcessQuotePurge.Response

        ''' <summary>
        ''' IsCompleted on the returned IAsyncResult can be polled, and its AsyncWaitHandle can be
        ''' waited on, as alternatives to supplying a callback.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginProcessQuotePurge( _
        ByVal request As ProcessQuotePurge.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' The argument must be the IAsyncResult from BeginProcessQuotePurge, not one from another
        ''' Begin method, since each End method is tied to its own operation.
        ''' </summary>
        Function EndProcessQuotePurge( _
        ByVal e As IAsyncResult) _
                As ProcessQuotePurge.Response

#End Region

#Region " ProcessPolicyPurge() "

        ''' <summary>
        ''' ProcessPolicyPurge and ProcessQuotePurge above have separate message types, so a field
        ''' added to one purge request is not seen by the other.
        ''' </summary>
        <OperationContract()> _
                Function ProcessPolicyPurge( _
        ByVal request As ProcessPolicyPurge.Request) _
                As ProcessPolicyPurge.Response

        ''' <summary>
        ''' The callback may run on a thread other than the caller's. If CompletedSynchronously is
        ''' True on the result, it may run before this method returns.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginProcessPolicyPurge( _
        ByVal request As ProcessPolicyPurge.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' The Response returned here must be a type the DataContractSerializer can handle, as with
        ''' the synchronous form.
        ''' </summary>
        Function EndProcessPolicyPurge( _
        ByVal e As IAsyncResult) _
                As ProcessPolicyPurge.Response

#End Region

#Region " ProcessSpecificDateABTPlans() "

        ''' <summary>
        ''' This operation and ProcessSpecificDateABT below share one Request and one Response type
        ''' but are separate operations. A change to those message types affects both.
        ''' </summary>
        <OperationContract()> _
                Function ProcessSpecificDateABTPlans( _
        ByVal request As ProcessSpecificDateABT.Request) _
                As ProcessSpecificDateABT.Response

        ''' <summary>
        ''' The action ends in ProcessSpecificDateABTPlans, not ProcessSpecificDateABT, so this
        ''' pairs with the Plans method above even though the message types are identical.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginProcessSpecificDateABTPlans( _
        ByVal request As ProcessSpecificDateABT.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' This returns the shared ProcessSpecificDateABT.Response, so the type alone does not show
        ''' which of the two operations produced it.
        ''' </summary>
        Function EndProcessSpecificDateABTPlans( _
                ByVal e As IAsyncResult) _
                As ProcessSpecificDateABT.Response

#End Region

#Region " ProcessSpecificDateABT() "

        ''' <summary>
        ''' This operation shares its message types with ProcessSpecificDateABTPlans above, so both
        ''' operations move together when those types change.
        ''' </summary>
        <OperationContract()> _
                Function ProcessSpecificDateABT( _
        ByVal request As ProcessSpecificDateABT.Request) _
                As ProcessSpecificDateABT.Response

        ''' <summary>
        ''' This pairs with ProcessSpecificDateABT by its name; the shared request type alone would
        ''' not tell WCF which operation it belongs to.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginProcessSpecificDateABT( _
        ByVal request As ProcessSpecificDateABT.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' The result is the same Response type as EndProcessSpecificDateABTPlans, so code that
        ''' reads the result can serve both operations.
        ''' </summary>
        Function EndProcessSpecificDateABT( _
                ByVal e As IAsyncResult) _
                As ProcessSpecificDateABT.Response

#End Region

#Region " NewTEffDateWillResultInVersionChange() "

        ''' <summary>
        ''' NewTEffDateWillResultInVersionChange and ReferredByChangeWillResultInVersionChange below
        ''' have separate request and response types, so each can carry its own inputs.
        ''' </summary>
        <OperationContract()> _
                Function NewTEffDateWillResultInVersionChange( _
        ByVal request As NewTEffDateWillResultInVersionChange.Request) _
                As NewTEffDateWillResultInVersionChange.Response

        ''' <summary>
        ''' A request passed as Nothing is sent as a nil element; the contract itself does not
        ''' reject it, so any check happens in the service.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginNewTEffDateWillResultInVersionChange( _
        ByVal request As NewTEffDateWillResultInVersionChange.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' The return type must stay NewTEffDateWillResultInVersionChange.Response to match the
        ''' synchronous method of the same operation.
        ''' </summary>
        Function EndNewTEffDateWillResultInVersionChange( _
                ByVal e As IAsyncResult) _
                As NewTEffDateWillResultInVersionChange.Response

#End Region

#Region " ReferredByChangeWillResultInVersionChange() "

        ''' <summary>
        ''' This method, ShouldReferredByBeEnabled and ReferredByChangeSave are three independent
        ''' operations. The contract imposes no order between them, so any sequencing belongs to the
        ''' caller.
        ''' </summary>
        <OperationContract()> _
                Function ReferredByChangeWillResultInVersionChange( _
                ByVal request As ReferredByChangeWillResultInVersionChange.Request) _
                As ReferredByChangeWillResultInVersionChange.Response

        ''' <summary>
        ''' The state argument is opaque to WCF and is only handed back through AsyncState, so any
        ''' object a caller needs in its callback can travel here.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginReferredByChangeWillResultInVersionChange( _
        ByVal request As ReferredByChangeWillResultInVersionChange.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' This completes the asynchronous form of ReferredByChangeWillResultInVersionChange and
        ''' must receive the IAsyncResult that its Begin method returned.
        ''' </summary>
        Function EndReferredByChangeWillResultInVersionChange( _
                ByVal e As IAsyncResult) _
                As ReferredByChangeWillResultInVersionChange.Response

#End Region

#Region " ShouldReferredByBeEnabled() "

        ''' <summary>
        ''' Each call carries its own request, and nothing in the contract links one call to
        ''' another, so a client cannot rely on the service remembering earlier calls.
        ''' </summary>
        <OperationContract()> _
                Function ShouldReferredByBeEnabled( _
                ByVal request As ShouldReferredByBeEnabled.Request) _
                As ShouldReferredByBeEnabled.Response

        ''' <summary>
        ''' This is the asynchronous form of ShouldReferredByBeEnabled; both forms share one action
        ''' and one pair of message types.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginShouldReferredByBeEnabled( _
        ByVal request As ShouldReferredByBeEnabled.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' Errors from the asynchronous call reach the caller here, so code using the Begin form
        ''' needs its error handling around this method.
        ''' </summary>
        Function EndShouldReferredByBeEnabled( _
                ByVal e As IAsyncResult) _
                As ShouldReferredByBeEnabled.Response

#End Region

#Region " ReferredByChangeSave() "

        ''' <summary>
        ''' ReferredByChangeSave is a separate operation from
        ''' ReferredByChangeWillResultInVersionChange. Calling one does not invoke the other through
        ''' this contract.
        ''' </summary>
        <OperationContract()> _
                Function ReferredByChangeSave( _
                ByVal request As ReferredByChangeSave.Request) _
                As ReferredByChangeSave.Response

        ''' <summary>
        ''' Asynchronous calls still count against the binding's send and receive timeouts; the
        ''' Begin form does not extend them.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginReferredByChangeSave( _
        ByVal request As ReferredByChangeSave.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' This returns ReferredByChangeSave.Response, the same type the synchronous call returns.
        ''' </summary>
        Function EndReferredByChangeSave( _
                ByVal e As IAsyncResult) _
                As ReferredByChangeSave.Response

#End Region

#Region " IsNewExpDateValid() "

        ''' <summary>
        ''' IsNewExpDateValid and AdjustExpDateToMatchOriginalInceptionDate use separate message
        ''' types, so neither request shape constrains the other.
        ''' </summary>
        <OperationContract()> _
                Function IsNewExpDateValid( _
        ByVal request As IsNewExpDateValid.Request) _
                As IsNewExpDateValid.Response

        ''' <summary>
        ''' The parameter is named request, as in the synchronous method, so both forms describe the
        ''' same message part.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginIsNewExpDateValid( _
        ByVal request As IsNewExpDateValid.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' Call this once for each BeginIsNewExpDateValid call, with that call's IAsyncResult, to
        ''' obtain the Response.
        ''' </summary>
        Function EndIsNewExpDateValid( _
        ByVal e As IAsyncResult) _
                As IsNewExpDateValid.Response

#End Region

#Region " RecalculateWrittenPremium() "

        ''' <summary>
        ''' RecalculateWrittenPremium and RecalculateWrittenPremiumForAllPolicies below are separate
        ''' operations with their own message types, so the two requests can differ in shape.
        ''' </summary>
        <OperationContract()> _
                Function RecalculateWrittenPremium( _
        ByVal request As RecalculateWrittenPremium.Request) _
                As RecalculateWrittenPremium.Response

        ''' <summary>
        ''' The action matches RecalculateWrittenPremium, so a message sent through this form is
        ''' handled as that operation.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginRecalculateWrittenPremium( _
        ByVal request As RecalculateWrittenPremium.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' This returns RecalculateWrittenPremium.Response and must keep that type to stay paired
        ''' with the synchronous method.
        ''' </summary>
        Function EndRecalculateWrittenPremium( _
        ByVal e As IAsyncResult) _
                As RecalculateWrittenPremium.Response

#End Region

#Region " RecalculateWrittenPremiumForAllPolicies() "

        ''' <summary>
        ''' The wire name is the full method name, so this operation and RecalculateWrittenPremium
        ''' have distinct actions despite sharing a prefix.
        ''' </summary>
        <OperationContract()> _
                Function RecalculateWrittenPremiumForAllPolicies( _
        ByVal request As RecalculateWrittenPremiumForAllPolicies.Request) _
                As RecalculateWrittenPremiumForAllPolicies.Response

        ''' <summary>
        ''' A long-running call made through this Begin form still ends with a timeout error in the
        ''' End method if it outlasts the binding's timeouts.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginRecalculateWrittenPremiumForAllPolicies( _
        ByVal request As RecalculateWrittenPremiumForAllPolicies.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' This must return the same RecalculateWrittenPremiumForAllPolicies.Response as the
        ''' synchronous call.
        ''' </summary>
        Function EndRecalculateWrittenPremiumForAllPolicies( _
        ByVal e As IAsyncResult) _
                As RecalculateWrittenPremiumForAllPolicies.Response

#End Region

#Region " ProcessAutomaticNonRenewals() "

        ''' <summary>
        ''' A Response always comes back as a single object, so any collection of results must live
        ''' inside the Response type.
        ''' </summary>
        <OperationContract()> _
                Function ProcessAutomaticNonRenewals( _
        ByVal request As ProcessAutomaticNonRenewals.Request) _
                As ProcessAutomaticNonRenewals.Response

        ''' <summary>
        ''' Pairs by name with ProcessAutomaticNonRenewals; renaming only one of the two methods
        ''' splits them into unrelated members.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginProcessAutomaticNonRenewals( _
        ByVal request As ProcessAutomaticNonRenewals.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' This returns ProcessAutomaticNonRenewals.Response once the asynchronous call started by
        ''' its Begin method has completed.
        ''' </summary>
        Function EndProcessAutomaticNonRenewals( _
        ByVal e As IAsyncResult) _
                As ProcessAutomaticNonRenewals.Response

#End Region

#Region " ShouldAskToAllowImageToBeDeleted() "

        ''' <summary>
        ''' ShouldAskToAllowImageToBeDeleted and DoesPolicyImageStillExist below use separate
        ''' message types, so their requests are shaped independently.
        ''' </summary>
        <OperationContract()> _
                Function ShouldAskToAllowImageToBeDeleted( _
        ByVal request As ShouldAskToAllowImageToBeDeleted.Request) _
                As ShouldAskToAllowImageToBeDeleted.Response

        ''' <summary>
        ''' Control returns at once; the Response becomes available through
        ''' EndShouldAskToAllowImageToBeDeleted once the call completes.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginShouldAskToAllowImageToBeDeleted( _
        ByVal request As ShouldAskToAllowImageToBeDeleted.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' Errors from the call started by BeginShouldAskToAllowImageToBeDeleted surface when this
        ''' method is called.
        ''' </summary>
        Function EndShouldAskToAllowImageToBeDeleted( _
        ByVal e As IAsyncResult) _
                As ShouldAskToAllowImageToBeDeleted.Response

#End Region

#Region " SubmitCancellationCorrection() "

        ''' <summary>
        ''' Unlike most operations here, this one has no Begin/End pair. Adding one needs both
        ''' BeginSubmitCancellationCorrection and EndSubmitCancellationCorrection, with the same
        ''' message types as this method.
        ''' </summary>
        <OperationContract()> _
                Function SubmitCancellationCorrection(ByVal request As SubmitCancellationCorrection.Request) As SubmitCancellationCorrection.Response

#End Region

#Region " SubmitTransactions() "

        ''' <summary>
        ''' The operation is named SubmitTransaction, singular, even though the region says
        ''' otherwise. The Begin and End methods must keep the singular name to pair with it.
        ''' </summary>
        <OperationContract()> _
        Function SubmitTransaction(ByVal request As SubmitTransaction.Request) As SubmitTransaction.Response

        ''' <summary>
        ''' If this name drifts from SubmitTransaction, WCF no longer treats it as the asynchronous
        ''' form of that operation.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
        Function BeginSubmitTransaction( _
        ByVal request As SubmitTransaction.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
         As IAsyncResult

        ''' <summary>
        ''' This returns SubmitTransaction.Response, the same type as the synchronous
        ''' SubmitTransaction, so both paths hand callers the same result type.
        ''' </summary>
        Function EndSubmitTransaction( _
        ByVal e As IAsyncResult) _
         As SubmitTransaction.Response


#End Region

#Region " IsTransactionOutOfSequence() "

        ''' <summary>
        ''' IsTransactionOutOfSequence has its own message types, separate from GetOutOfSeqInfo, so
        ''' the two requests are shaped independently.
        ''' </summary>
        <OperationContract()> _
                Function IsTransactionOutOfSequence( _
        ByVal request As IsTransactionOutOfSequence.Request) _
                As IsTransactionOutOfSequence.Response

        ''' <summary>
        ''' This form carries the same action as IsTransactionOutOfSequence, so the service sees one
        ''' operation either way.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
        Function BeginIsTransactionOutOfSequence( _
        ByVal request As IsTransactionOutOfSequence.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
        As IAsyncResult

        ''' <summary>
        ''' This must be given the IAsyncResult from BeginIsTransactionOutOfSequence, and it returns
        ''' that call's Response.
        ''' </summary>
        Function EndIsTransactionOutOfSequence( _
        ByVal e As IAsyncResult) _
        As IsTransactionOutOfSequence.Response

#End Region

#Region " DoesPolicyImageStillExist() "

        ''' <summary>
        ''' The answer arrives wrapped in DoesPolicyImageStillExist.Response rather than as a bare
        ''' value, so fields can be added to it without changing this signature.
        ''' </summary>
        <OperationContract()> _
                Function DoesPolicyImageStillExist( _
        ByVal request As DoesPolicyImageStillExist.Request) _
                As DoesPolicyImageStillExist.Response

        ''' <summary>
        ''' The callback and state object stay on the client; only the request is serialized and
        ''' sent.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginDoesPolicyImageStillExist( _
        ByVal request As DoesPolicyImageStillExist.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' This returns DoesPolicyImageStillExist.Response and must keep that type to match the
        ''' synchronous method.
        ''' </summary>
        Function EndDoesPolicyImageStillExist( _
        ByVal e As IAsyncResult) _
                As DoesPolicyImageStillExist.Response

#End Region

#Region " SynchronizePackagePolicy() "

        ''' <summary>
        ''' A reply that arrives as a fault is raised to the caller as an exception rather than
        ''' returned as a Response.
        ''' </summary>
        <OperationContract()> _
                Function SynchronizePackagePolicy( _
        ByVal request As SynchronizePackagePolicy.Request) _
                As SynchronizePackagePolicy.Response

        ''' <summary>
        ''' This is the asynchronous form of SynchronizePackagePolicy; the request parameter's name
        ''' and type match that method.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginSynchronizePackagePolicy( _
        ByVal request As SynchronizePackagePolicy.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' This completes BeginSynchronizePackagePolicy and blocks if called before the reply has
        ''' arrived.
        ''' </summary>
        Function EndSynchronizePackagePolicy( _
        ByVal e As IAsyncResult) _
                As SynchronizePackagePolicy.Response

#End Region

#Region " CancelStatusSearchResults() "

        ''' <summary>
        ''' CancelStatusSearchResults returns its results inside a single Response object, since an
        ''' operation here returns exactly one Response.
        ''' </summary>
        <OperationContract()> _
                Function CancelStatusSearchResults( _
        ByVal request As CancelStatusSearchResults.Request) _
                As CancelStatusSearchResults.Response

        ''' <summary>
        ''' This shares its action with CancelStatusSearchResults because the Begin prefix is
        ''' dropped from the operation name.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
                Function BeginCancelStatusSearchResults( _
        ByVal request As CancelStatusSearchResults.Request, _
        ByVal callback As AsyncCallback, _
        ByVal [object] As Object) _
                As IAsyncResult

        ''' <summary>
        ''' This returns CancelStatusSearchResults.Response once the call begun by
        ''' BeginCancelStatusSearchResults has finished.
        ''' </summary>
        Function EndCancelStatusSearchResults( _
        ByVal e As IAsyncResult) _
                As CancelStatusSearchResults.Response

#End Region

#Region " RenewalOfferOnlyExists() "
        ''' <summary>
        ''' RenewalOfferOnlyExists and RenewalOfferIssuedExists below are distinct operations with
        ''' distinct message types, so a change to one does not carry over to the other.
        ''' </summary>
        <OperationContract()> _
              Function RenewalOfferOnlyExists( _
      ByVal request As RenewalOfferOnlyExists.Request) _
              As RenewalOfferOnlyExists.Response

        ''' <summary>
        ''' This pairs with RenewalOfferOnlyExists by name, and its request type must stay
        ''' RenewalOfferOnlyExists.Request.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
        Function BeginRenewalOfferOnlyExists( _
    ByVal request As RenewalOfferOnlyExists.Request, _
    ByVal callback As AsyncCallback, _
    ByVal [object] As Object) _
    As IAsyncResult

        ''' <summary>
        ''' This must return RenewalOfferOnlyExists.Response, the same type as the synchronous call.
        ''' </summary>
        Function EndRenewalOfferOnlyExists( _
        ByVal e As IAsyncResult) _
        As RenewalOfferOnlyExists.Response


#End Region

#Region " RenewalOfferIssuedExists() "
        ''' <summary>
        ''' This has its own action and wrapper element names, so clients of RenewalOfferOnlyExists
        ''' are unaffected by changes here.
        ''' </summary>
        <OperationContract()> _
              Function RenewalOfferIssuedExists( _
      ByVal request As RenewalOfferIssuedExists.Request) _
              As RenewalOfferIssuedExists.Response

        ''' <summary>
        ''' This pairs with RenewalOfferIssuedExists by name. Its last two parameters are
        ''' client-side only and are not part of the message.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
        Function BeginRenewalOfferIssuedExists( _
    ByVal request As RenewalOfferIssuedExists.Request, _
    ByVal callback As AsyncCallback, _
    ByVal [object] As Object) _
    As IAsyncResult

        ''' <summary>
        ''' This returns RenewalOfferIssuedExists.Response after the asynchronous call started by
        ''' its Begin method completes.
        ''' </summary>
        Function EndRenewalOfferIssuedExists( _
        ByVal e As IAsyncResult) _
        As RenewalOfferIssuedExists.Response


#End Region

#Region " GetAllPolicyIds() "
        ''' <summary>
        ''' From here to the end of the contract, operations are synchronous only, with no Begin/End
        ''' pairs.
        ''' </summary>
        <OperationContract()> _
     Function GetAllPolicyIds( _
   ByVal request As GetAllPolicyIds.Request) _
     As GetAllPolicyIds.Response
#End Region
#Region " HasRenewalOffer() "
        ''' <summary>
        ''' HasRenewalOffer has its own message types, separate from RenewalOfferOnlyExists and
        ''' RenewalOfferIssuedExists, so none of them shares fields with the others.
        ''' </summary>
        <OperationContract()> _
     Function HasRenewalOffer( _
   ByVal request As HasRenewalOffer.Request) _
     As HasRenewalOffer.Response

#End Region
#Region " HasRenewalUnderwriting() "
        ''' <summary>
        ''' Because this method has no Begin/End pair, a caller using this interface directly blocks
        ''' until the Response returns.
        ''' </summary>
        <OperationContract()> _
        Function HasRenewalUnderwriting( _
        ByVal request As HasRenewalUnderwriting.Request) _
        As HasRenewalUnderwriting.Response
#End Region
#Region " GetLimitedAgencyInfo() "
        ''' <summary>
        ''' Interface members without an OperationContract attribute are not exposed, so any
        ''' operation added after this one needs that attribute too.
        ''' </summary>
        <OperationContract()> _
        Function GetLimitedAgencyInfo( _
        ByVal request As GetLimitedAgencyInfo.Request) _
        As GetLimitedAgencyInfo.Response

#End Region
#End Region

    End Interface

End Namespace
