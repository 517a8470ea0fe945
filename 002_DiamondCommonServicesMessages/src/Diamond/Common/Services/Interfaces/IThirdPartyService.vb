' Declares the WCF service contract that exposes a long list of third-party data, reporting,
' claims and integration operations to clients. Each synchronous operation takes exactly one
' Request message and returns one Response message. Both are nested types from the imported
' message namespaces, so every payload field lives in those classes rather than in these
' signatures. Most operations also have a Begin/End pair marked AsyncPattern, which WCF folds into
' the same wire operation as the synchronous method, so a caller can either block or use a
' callback. Messages go through the data contract serializer, and the contract also includes
' whatever the inherited base interface contributes.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.ThirdPartyService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' ServiceContract is given no Name or Namespace, so the contract name on the wire is the
    ''' interface name and the default namespace applies. Both appear in every SOAP action, so
    ''' renaming the interface breaks existing clients and endpoint configuration.
    ''' DataContractFormat sends every Request and Response through the data contract serializer, so
    ''' those message classes must be serializable by it or the service fails when it builds its
    ''' description.
    ''' </summary>
    <ServiceContract(), DataContractFormat()>
    Public Interface IThirdPartyService
        Inherits IServiceBaseWithIDisposable

#Region "Valuation"

        ''' <summary>
        ''' This is the blocking form of the valuation start. The Begin/End pair below resolves to
        ''' the same operation name, so WCF treats all three methods as one operation. Their request
        ''' and response types must stay identical; if they drift apart, contract validation throws
        ''' when the host or channel is created.
        ''' </summary>
        <OperationContract()>
        Function ValuationStart(ByVal request As Valuation.ValuationStart.Request) As Valuation.ValuationStart.Response

        ''' <summary>
        ''' AsyncPattern marks this Begin method as the asynchronous start of ValuationStart,
        ''' because WCF strips the Begin prefix to find the operation name. The last two parameters
        ''' must be the AsyncCallback and a state object, in that order. The state object comes back
        ''' unchanged as AsyncState on the returned IAsyncResult, which lets a caller tie the
        ''' completion to its own context.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginValuationStart(ByVal request As Valuation.ValuationStart.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' End methods carry no OperationContract of their own. WCF finds this one by swapping
        ''' Begin for End, so the name must stay exactly EndValuationStart and the IAsyncResult must
        ''' be its last parameter. The call blocks until the operation completes, rethrows any fault
        ''' as an exception, and should be made exactly once for each Begin.
        ''' </summary>
        Function EndValuationStart(ByVal e As IAsyncResult) As Valuation.ValuationStart.Response

        ''' <summary>
        ''' This operation is separate from ValuationStart and has its own Response type, so the two
        ''' payloads can change independently. Nothing in this contract forces a particular order
        ''' between the two calls.
        ''' </summary>
        <OperationContract()>
        Function ValuationReturn(ByVal request As Valuation.ValuationReturn.Request) As Valuation.ValuationReturn.Response

        ''' <summary>
        ''' This method takes the same Valuation.ValuationReturn.Request as the synchronous method.
        ''' If a parameter is added to one of them and not the other, the pairing check fails when
        ''' the contract loads.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginValuationReturn(ByVal request As Valuation.ValuationReturn.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This End method returns the same response type as ValuationReturn. A caller using the
        ''' callback style should call it inside the AsyncCallback to collect the result or the
        ''' fault.
        ''' </summary>
        Function EndValuationReturn(ByVal e As IAsyncResult) As Valuation.ValuationReturn.Response


#End Region
#Region "ISO"

        ''' <summary>
        ''' This location lookup has no Begin/End pair in this contract, so code that calls through
        ''' this interface can only block on it. Adding an asynchronous form later needs both a
        ''' Begin and an End method, with matching message types.
        ''' </summary>
        <OperationContract()>
        Function PPCLookupByLocation(request As PPCLookupByLocation.Request) As PPCLookupByLocation.Response

        ''' <summary>
        ''' The research-mode lookup has its own request and response types, so it can change
        ''' without touching PPCLookupByLocation. Like that lookup, it is declared synchronously
        ''' only.
        ''' </summary>
        <OperationContract()>
        Function PPCLookupByLocationResearchMode(request As PPCLookupByLocationResearchMode.Request) As PPCLookupByLocationResearchMode.Response

        ''' <summary>
        ''' The synchronous lookup is paired with BeginISOPassportLookup and EndISOPassportLookup,
        ''' which share its wire name. Changing the name here without renaming the pair splits them
        ''' into separate operations, or causes a name clash.
        ''' </summary>
        <OperationContract()>
        Function ISOPassportLookup(ByVal request As ISOPassportLookup.Request) As ISOPassportLookup.Response

        ''' <summary>
        ''' The callback and [object] parameters follow the .NET asynchronous programming model. The
        ''' brackets let the keyword Object serve as a parameter name, and whatever is passed there
        ''' is only carried back to the caller, never sent to the service.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginISOPassportLookup(ByVal request As ISOPassportLookup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' The blank line between Begin and End does not matter. WCF matches this End method to the
        ''' Begin method by name alone, so the two must be renamed together.
        ''' </summary>
        Function EndISOPassportLookup(ByVal e As IAsyncResult) As ISOPassportLookup.Response

        ''' <summary>
        ''' This lookup follows the same three-method pattern. All three share the message types
        ''' ISORiskCheckPointOfSaleLookup.Request and ISORiskCheckPointOfSaleLookup.Response, and
        ''' that shared type is what WCF checks when it matches the synchronous form to the
        ''' asynchronous one.
        ''' </summary>
        <OperationContract()>
        Function ISORiskCheckPointOfSaleLookup(ByVal request As ISORiskCheckPointOfSaleLookup.Request) As ISORiskCheckPointOfSaleLookup.Response

        ''' <summary>
        ''' This method starts the lookup without blocking. The returned IAsyncResult is the only
        ''' handle a caller has, so it must be kept and passed to EndISORiskCheckPointOfSaleLookup.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginISORiskCheckPointOfSaleLookup(ByVal request As ISORiskCheckPointOfSaleLookup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' A caller that polls IsCompleted or waits on AsyncWaitHandle must still call this End
        ''' method to get the response and to observe any fault.
        ''' </summary>
        Function EndISORiskCheckPointOfSaleLookup(ByVal e As IAsyncResult) As ISORiskCheckPointOfSaleLookup.Response

#End Region
#Region "BatchInteractive"

        ''' <summary>
        ''' The method and its message container are both named InteractiveRequest. Inside a type
        ''' name the identifier binds to the imported message container, which is why the same word
        ''' can serve for the operation and for its Request/Response types.
        ''' </summary>
        <OperationContract()>
        Function InteractiveRequest(ByVal request As InteractiveRequest.Request) As InteractiveRequest.Response

        ''' <summary>
        ''' The asynchronous start of InteractiveRequest. Its wire action and message shape are the
        ''' same as the synchronous method's, so a service sees no difference between the two call
        ''' styles.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginInteractiveRequest(ByVal request As InteractiveRequest.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This returns the InteractiveRequest.Response produced by the call that the matching
        ''' Begin started.
        ''' </summary>
        Function EndInteractiveRequest(ByVal e As IAsyncResult) As InteractiveRequest.Response

#End Region
#Region "BatchQueue"

        ''' <summary>
        ''' As with InteractiveRequest, the operation name and the message container name are the
        ''' same. The qualifier BatchQueue.Request refers to the imported message type, not to this
        ''' method.
        ''' </summary>
        <OperationContract()>
        Function BatchQueue(ByVal request As BatchQueue.Request) As BatchQueue.Response

        ''' <summary>
        ''' This is the non-blocking form of BatchQueue. The request object is serialized when the
        ''' call starts, so later changes a caller makes to it do not reach the service.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginBatchQueue(ByVal request As BatchQueue.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This finishes a BatchQueue call. If the service faulted, the exception appears here
        ''' rather than in BeginBatchQueue.
        ''' </summary>
        Function EndBatchQueue(ByVal e As IAsyncResult) As BatchQueue.Response

#End Region
#Region "ChoicePoint BatchInquiry"

        ''' <summary>
        ''' This loads transmission records for the batch inquiry group. The operation accepts a
        ''' single Request, so any filter criteria must be fields on
        ''' LoadChoicePointTransmissions.Request.
        ''' </summary>
        <OperationContract()>
        Function LoadChoicePointTransmissions(ByVal request As LoadChoicePointTransmissions.Request) As LoadChoicePointTransmissions.Response

        ''' <summary>
        ''' The asynchronous form of LoadChoicePointTransmissions. It must keep the same request
        ''' type so that WCF keeps treating it as the same operation.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadChoicePointTransmissions(ByVal request As LoadChoicePointTransmissions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes the asynchronous transmission load and returns the same response type
        ''' that the synchronous call returns.
        ''' </summary>
        Function EndLoadChoicePointTransmissions(ByVal e As IAsyncResult) As LoadChoicePointTransmissions.Response

#End Region
#Region "ChoicePoint TestCases"

        ''' <summary>
        ''' GetTestCases uses the same name for the operation and its message container, and it
        ''' follows the usual synchronous-plus-Begin/End layout.
        ''' </summary>
        <OperationContract()>
        Function GetTestCases(ByVal request As GetTestCases.Request) As GetTestCases.Response

        ''' <summary>
        ''' The callback, if one is supplied, runs when the reply arrives. It may run on a different
        ''' thread from the one that called this method.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetTestCases(ByVal request As GetTestCases.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes GetTestCases. It must be given the exact IAsyncResult that
        ''' BeginGetTestCases returned.
        ''' </summary>
        Function EndGetTestCases(ByVal e As IAsyncResult) As GetTestCases.Response

#End Region
#Region "ChoicePoint Renewal Credit Score"

        ''' <summary>
        ''' The renewal credit score order is one request and one response. Any batch or per-policy
        ''' selection it performs is carried inside AutomaticRenewalCreditScoreOrder.Request, not in
        ''' extra parameters.
        ''' </summary>
        <OperationContract()>
        Function AutomaticRenewalCreditScoreOrder(ByVal request As AutomaticRenewalCreditScoreOrder.Request) As AutomaticRenewalCreditScoreOrder.Response

        ''' <summary>
        ''' The asynchronous start of the renewal credit score order. Callers that queue many
        ''' renewals can issue several of these without waiting for each reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAutomaticRenewalCreditScoreOrder(ByVal request As AutomaticRenewalCreditScoreOrder.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This collects the AutomaticRenewalCreditScoreOrder.Response for one earlier Begin call.
        ''' Each IAsyncResult maps to exactly one response.
        ''' </summary>
        Function EndAutomaticRenewalCreditScoreOrder(ByVal e As IAsyncResult) As AutomaticRenewalCreditScoreOrder.Response

#End Region
#Region " Daily Import "

        ''' <summary>
        ''' This is the first of the daily import gatherers in this group. Each has its own
        ''' Request/Response pair, so the record types they return stay separate.
        ''' </summary>
        <OperationContract()>
        Function GatherAPLUSAutoRecords(ByVal request As GatherAPLUSAutoRecords.Request) As GatherAPLUSAutoRecords.Response

        ''' <summary>
        ''' The Begin form of GatherAPLUSAutoRecords. It shares that method's wire name and message
        ''' types.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGatherAPLUSAutoRecords(ByVal request As GatherAPLUSAutoRecords.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This ends an asynchronous GatherAPLUSAutoRecords call and returns its records.
        ''' </summary>
        Function EndGatherAPLUSAutoRecords(ByVal e As IAsyncResult) As GatherAPLUSAutoRecords.Response

        ''' <summary>
        ''' This gathers NCCI records in the same style as the other daily import gatherers. It
        ''' accepts one request and returns one response.
        ''' </summary>
        <OperationContract()>
        Function GatherNCCIRecords(ByVal request As GatherNCCIRecords.Request) As GatherNCCIRecords.Response

        ''' <summary>
        ''' The asynchronous start of GatherNCCIRecords. It must stay parameter-compatible with the
        ''' synchronous method.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGatherNCCIRecords(ByVal request As GatherNCCIRecords.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes GatherNCCIRecords.
        ''' </summary>
        Function EndGatherNCCIRecords(ByVal e As IAsyncResult) As GatherNCCIRecords.Response

        ''' <summary>
        ''' This returns a workers comp reporting file through GetWorkersCompReportingFile.Response.
        ''' Any file content therefore travels inside the serialized message and counts toward
        ''' whatever message size limits the binding sets.
        ''' </summary>
        <OperationContract()>
        Function GetWorkersCompReportingFile(ByVal request As GetWorkersCompReportingFile.Request) As GetWorkersCompReportingFile.Response

        ''' <summary>
        ''' The asynchronous form of GetWorkersCompReportingFile. It is useful when producing the
        ''' file takes long enough that a blocking caller would time out or freeze.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetWorkersCompReportingFile(ByVal request As GetWorkersCompReportingFile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes GetWorkersCompReportingFile and returns the same response as the blocking
        ''' call.
        ''' </summary>
        Function EndGetWorkersCompReportingFile(ByVal e As IAsyncResult) As GetWorkersCompReportingFile.Response

        ''' <summary>
        ''' The method is spelled GatherAPLUSPropertyRecords while its message type is
        ''' GatherAPlusPropertyRecords. Visual Basic identifiers ignore case, so both name the same
        ''' type. The wire operation name still takes the method's spelling, though, so clients see
        ''' the APLUS casing.
        ''' </summary>
        <OperationContract()>
        Function GatherAPLUSPropertyRecords(ByVal request As GatherAPlusPropertyRecords.Request) As GatherAPlusPropertyRecords.Response

        ''' <summary>
        ''' The Begin name keeps the same APLUS casing as the synchronous method. WCF derives the
        ''' operation name from it, and that name must match for the two to be treated as one
        ''' operation.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGatherAPLUSPropertyRecords(ByVal request As GatherAPlusPropertyRecords.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes GatherAPLUSPropertyRecords. The message type spelling differs only in
        ''' case and refers to the same class.
        ''' </summary>
        Function EndGatherAPLUSPropertyRecords(ByVal e As IAsyncResult) As GatherAPlusPropertyRecords.Response
        ' Gather CLUE correctly populates the Special Code for Auto
        <OperationContract()>
        Function GatherCLUEAutoRecords(ByVal request As GatherCLUEAutoRecords.Request) As GatherCLUEAutoRecords.Response

        ''' <summary>
        ''' This is the asynchronous start for GatherCLUEAutoRecords, declared just above this line.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGatherCLUEAutoRecords(ByVal request As GatherCLUEAutoRecords.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes GatherCLUEAutoRecords and returns the gathered auto records.
        ''' </summary>
        Function EndGatherCLUEAutoRecords(ByVal e As IAsyncResult) As GatherCLUEAutoRecords.Response


        ' Create Daily Import for CLUE Property
        <OperationContract()>
        Function GatherCLUEPropRecords(ByVal request As GatherCLUEPropRecords.Request) As GatherCLUEPropRecords.Response

        ''' <summary>
        ''' This is the asynchronous start for GatherCLUEPropRecords, declared just above this line.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGatherCLUEPropRecords(ByVal request As GatherCLUEPropRecords.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes GatherCLUEPropRecords.
        ''' </summary>
        Function EndGatherCLUEPropRecords(ByVal e As IAsyncResult) As GatherCLUEPropRecords.Response

        ''' <summary>
        ''' Unlike the auto and property gatherers next to it, the commercial gatherer has no
        ''' Begin/End pair. Callers going through this interface must block on it.
        ''' </summary>
        <OperationContract()>
        Function GatherCLUECommercialRecords(ByVal request As GatherCLUECommercialRecords.Request) As GatherCLUECommercialRecords.Response

        ''' <summary>
        ''' This returns the latest claim contribution file. Which file counts as latest is decided
        ''' behind the service, because the request is the only input.
        ''' </summary>
        <OperationContract()>
        Function GetLatestClaimContributionFile(ByVal request As GetLatestClaimContributionFile.Request) As GetLatestClaimContributionFile.Response

        ''' <summary>
        ''' The asynchronous start of GetLatestClaimContributionFile.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetLatestClaimContributionFile(ByVal request As GetLatestClaimContributionFile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes GetLatestClaimContributionFile.
        ''' </summary>
        Function EndGetLatestClaimContributionFile(ByVal e As IAsyncResult) As GetLatestClaimContributionFile.Response

        ''' <summary>
        ''' This gathers export records in the same single-request form as the other daily
        ''' gatherers, and it has a Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function GatherCorvelExportRecords(ByVal request As GatherCorvelExportRecords.Request) As GatherCorvelExportRecords.Response

        ''' <summary>
        ''' The asynchronous start of GatherCorvelExportRecords. It carries the same request type as
        ''' the synchronous method.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGatherCorvelExportRecords(ByVal request As GatherCorvelExportRecords.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes GatherCorvelExportRecords.
        ''' </summary>
        Function EndGatherCorvelExportRecords(ByVal e As IAsyncResult) As GatherCorvelExportRecords.Response

        ''' <summary>
        ''' This loads a medical billing print log. The load is typed by
        ''' LoadCorvelMedicalBillingPrintLog.Request, and the log comes back in the matching
        ''' Response.
        ''' </summary>
        <OperationContract()>
        Function LoadCorvelMedicalBillingPrintLog(ByVal request As LoadCorvelMedicalBillingPrintLog.Request) As LoadCorvelMedicalBillingPrintLog.Response

        ''' <summary>
        ''' The asynchronous start of LoadCorvelMedicalBillingPrintLog.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCorvelMedicalBillingPrintLog(ByVal request As LoadCorvelMedicalBillingPrintLog.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes LoadCorvelMedicalBillingPrintLog.
        ''' </summary>
        Function EndLoadCorvelMedicalBillingPrintLog(ByVal e As IAsyncResult) As LoadCorvelMedicalBillingPrintLog.Response

#End Region
#Region "Batch Import..."

        ''' <summary>
        ''' This loads transmissions already received for batch import. It is the read side of this
        ''' group; the process and undo operations below change state.
        ''' </summary>
        <OperationContract()>
        Function LoadExistingBatchReceivedTransmissions(ByVal request As LoadExistingBatchReceivedTransmissions.Request) As LoadExistingBatchReceivedTransmissions.Response

        ''' <summary>
        ''' The asynchronous start of LoadExistingBatchReceivedTransmissions.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadExistingBatchReceivedTransmissions(ByVal request As LoadExistingBatchReceivedTransmissions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes LoadExistingBatchReceivedTransmissions.
        ''' </summary>
        Function EndLoadExistingBatchReceivedTransmissions(ByVal e As IAsyncResult) As LoadExistingBatchReceivedTransmissions.Response

        ''' <summary>
        ''' This operation is declared as the reverse of batch processing. Which batch file it
        ''' targets is identified only by the contents of UndoProcessingOfBatchFile.Request.
        ''' </summary>
        <OperationContract()>
        Function UndoProcessingOfBatchFile(ByVal request As UndoProcessingOfBatchFile.Request) As UndoProcessingOfBatchFile.Response

        ''' <summary>
        ''' The asynchronous start of the undo operation. As with any Begin call, sending it does
        ''' not mean the undo happened; only a successful End confirms the reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginUndoProcessingOfBatchFile(ByVal request As UndoProcessingOfBatchFile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes UndoProcessingOfBatchFile. A fault thrown here means the caller cannot
        ''' assume the undo took effect.
        ''' </summary>
        Function EndUndoProcessingOfBatchFile(ByVal e As IAsyncResult) As UndoProcessingOfBatchFile.Response

        ''' <summary>
        ''' The Specific variant differs from ProcessAndImportBatchTransmission only by its message
        ''' types. Any selection of one transmission must therefore be a field in its Request.
        ''' </summary>
        <OperationContract()>
        Function ProcessAndImportSpecificBatchTransmission(ByVal request As ProcessAndImportSpecificBatchTransmission.Request) As ProcessAndImportSpecificBatchTransmission.Response

        ''' <summary>
        ''' The asynchronous start of ProcessAndImportSpecificBatchTransmission.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessAndImportSpecificBatchTransmission(ByVal request As ProcessAndImportSpecificBatchTransmission.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes ProcessAndImportSpecificBatchTransmission.
        ''' </summary>
        Function EndProcessAndImportSpecificBatchTransmission(ByVal e As IAsyncResult) As ProcessAndImportSpecificBatchTransmission.Response

        ''' <summary>
        ''' This is the general process-and-import call. It has its own Request type, separate from
        ''' the Specific variant above.
        ''' </summary>
        <OperationContract()>
        Function ProcessAndImportBatchTransmission(ByVal request As ProcessAndImportBatchTransmission.Request) As ProcessAndImportBatchTransmission.Response

        ''' <summary>
        ''' The asynchronous start of ProcessAndImportBatchTransmission. It suits long imports where
        ''' a blocking caller could hit the binding's send timeout.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessAndImportBatchTransmission(ByVal request As ProcessAndImportBatchTransmission.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes ProcessAndImportBatchTransmission.
        ''' </summary>
        Function EndProcessAndImportBatchTransmission(ByVal e As IAsyncResult) As ProcessAndImportBatchTransmission.Response

#End Region
#Region "Claim..."

#Region "AutoDataPreFill"

        ''' <summary>
        ''' This orders an auto data prefill. The commercial form below uses different message
        ''' types, so the two requests cannot be swapped.
        ''' </summary>
        <OperationContract()>
        Function OrderAutoDataPrefill(ByVal request As OrderAutoDataPrefill.Request) As OrderAutoDataPrefill.Response

        ''' <summary>
        ''' The asynchronous start of OrderAutoDataPrefill.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginOrderAutoDataPrefill(ByVal request As OrderAutoDataPrefill.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes OrderAutoDataPrefill.
        ''' </summary>
        Function EndOrderAutoDataPrefill(ByVal e As IAsyncResult) As OrderAutoDataPrefill.Response

        ''' <summary>
        ''' The commercial prefill order has its own request and response, along with a Begin/End
        ''' pair and a separate load operation that follows.
        ''' </summary>
        <OperationContract()>
        Function OrderAutoDataPrefillCommercial(ByVal request As OrderAutoDataPrefillCommercial.Request) As OrderAutoDataPrefillCommercial.Response

        ''' <summary>
        ''' The asynchronous start of OrderAutoDataPrefillCommercial.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginOrderAutoDataPrefillCommercial(ByVal request As OrderAutoDataPrefillCommercial.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes OrderAutoDataPrefillCommercial.
        ''' </summary>
        Function EndOrderAutoDataPrefillCommercial(ByVal e As IAsyncResult) As OrderAutoDataPrefillCommercial.Response


        ''' <summary>
        ''' This loads commercial prefill data as a separate operation from the order. Reading
        ''' stored results and placing an order are two distinct calls.
        ''' </summary>
        <OperationContract()>
        Function LoadAutoDataPrefillCommercial(ByVal request As LoadAutoDataPrefillCommercial.Request) As LoadAutoDataPrefillCommercial.Response

        ''' <summary>
        ''' The asynchronous start of LoadAutoDataPrefillCommercial.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAutoDataPrefillCommercial(ByVal request As LoadAutoDataPrefillCommercial.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes LoadAutoDataPrefillCommercial.
        ''' </summary>
        Function EndLoadAutoDataPrefillCommercial(ByVal e As IAsyncResult) As LoadAutoDataPrefillCommercial.Response

        ''' <summary>
        ''' The name combines an update with producing imports, but it is still one request and one
        ''' response. Both steps happen within a single service call.
        ''' </summary>
        <OperationContract()>
        Function UpdateAndProduceSAQImports(ByVal request As UpdateAndProduceSAQImports.Request) As UpdateAndProduceSAQImports.Response

        ''' <summary>
        ''' The asynchronous start of UpdateAndProduceSAQImports.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateAndProduceSAQImports(ByVal request As UpdateAndProduceSAQImports.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes UpdateAndProduceSAQImports.
        ''' </summary>
        Function EndUpdateAndProduceSAQImports(ByVal e As IAsyncResult) As UpdateAndProduceSAQImports.Response


        ''' <summary>
        ''' TriggerOrders is synchronous only in this contract.
        ''' </summary>
        <OperationContract()>
        Function TriggerOrders(ByVal request As TriggerOrders.Request) As TriggerOrders.Response

        ''' <summary>
        ''' This parameter has no ByVal keyword. ByVal is the default in Visual Basic, so it behaves
        ''' exactly like the others. The operation has no asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function LoadMVRDriverInformation(request As LoadMVRDriverInformation.Request) As LoadMVRDriverInformation.Response

        ''' <summary>
        ''' GetESign sits here, apart from the e-signature group further down, and has no Begin/End
        ''' pair. Its GetESign types are distinct from the ESign.* message types that group uses.
        ''' </summary>
        <OperationContract()>
        Function GetESign(ByVal request As GetESign.Request) As GetESign.Response
        ''' <summary>
        ''' The inspection order is declared synchronously only, so it blocks the caller until the
        ''' service replies.
        ''' </summary>
        <OperationContract()>
        Function OrderInsuranceRiskServicesInspection(ByVal request As OrderInsuranceRiskServicesInspection.Request) As OrderInsuranceRiskServicesInspection.Response

#End Region
#Region "Multi Channel Systems - Version 2"

        ''' <summary>
        ''' This lists reports for a client id. The policy-id variant below uses separate message
        ''' types rather than a shared request with a switch.
        ''' </summary>
        <OperationContract()>
        Function LoadReportListingForClientId(ByVal request As LoadReportListingForClientId.Request) As LoadReportListingForClientId.Response

        ''' <summary>
        ''' The asynchronous start of LoadReportListingForClientId.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadReportListingForClientId(ByVal request As LoadReportListingForClientId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes LoadReportListingForClientId.
        ''' </summary>
        Function EndLoadReportListingForClientId(ByVal e As IAsyncResult) As LoadReportListingForClientId.Response

        ''' <summary>
        ''' This lists reports for a policy id. It mirrors the client-id listing above with its own
        ''' Request/Response pair.
        ''' </summary>
        <OperationContract()>
        Function LoadReportListingForPolicyId(ByVal request As LoadReportListingForPolicyId.Request) As LoadReportListingForPolicyId.Response

        ''' <summary>
        ''' The asynchronous start of LoadReportListingForPolicyId.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadReportListingForPolicyId(ByVal request As LoadReportListingForPolicyId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes LoadReportListingForPolicyId.
        ''' </summary>
        Function EndLoadReportListingForPolicyId(ByVal e As IAsyncResult) As LoadReportListingForPolicyId.Response

        '__________________________________________
        '--> New 2014 Multi Channel System

        <OperationContract()>
        Function OrderMultipleReports(ByVal request As OrderMultipleReports.Request) As OrderMultipleReports.Response

        ''' <summary>
        ''' The asynchronous start of OrderMultipleReports. One request can cover several reports,
        ''' so one End call returns all their results together.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginOrderMultipleReports(ByVal request As OrderMultipleReports.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes OrderMultipleReports.
        ''' </summary>
        Function EndOrderMultipleReports(ByVal e As IAsyncResult) As OrderMultipleReports.Response

        ''' <summary>
        ''' The request is typed OrderMVR.Request and the response OrderMvr.Response. Identifiers
        ''' ignore case in Visual Basic, so both refer to the same message container. The wire
        ''' operation is named OrderMvr, after the method.
        ''' </summary>
        <OperationContract()>
        Function OrderMvr(ByVal request As OrderMVR.Request) As OrderMvr.Response

        ''' <summary>
        ''' The Begin method is spelled BeginOrderMvr to match the synchronous method. WCF derives
        ''' the operation name from it as OrderMvr, which keeps the pair together.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginOrderMvr(ByVal request As OrderMVR.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes OrderMvr.
        ''' </summary>
        Function EndOrderMvr(ByVal e As IAsyncResult) As OrderMvr.Response

        ''' <summary>
        ''' This loads an MVR report as an object and has an asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadMVRReportObject(ByVal request As LoadMVRReportObject.Request) As LoadMVRReportObject.Response

        ''' <summary>
        ''' The asynchronous start of LoadMVRReportObject.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadMVRReportObject(ByVal request As LoadMVRReportObject.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes LoadMVRReportObject.
        ''' </summary>
        Function EndLoadMVRReportObject(ByVal e As IAsyncResult) As LoadMVRReportObject.Response

        ''' <summary>
        ''' This loads an NCF report object. The blank lines before its Begin method do not affect
        ''' how WCF pairs the methods.
        ''' </summary>
        <OperationContract()>
        Function LoadNCFReportObject(ByVal request As LoadNCFReportObject.Request) As LoadNCFReportObject.Response


        ''' <summary>
        ''' The asynchronous start of LoadNCFReportObject.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadNCFReportObject(ByVal request As LoadNCFReportObject.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes LoadNCFReportObject.
        ''' </summary>
        Function EndLoadNCFReportObject(ByVal e As IAsyncResult) As LoadNCFReportObject.Response

        ''' <summary>
        ''' This is the first of four NCF batch operations: create transaction records, pre-process,
        ''' submit and summary. Each is a separate operation, and this contract does not enforce any
        ''' order among them.
        ''' </summary>
        <OperationContract()>
        Function NCFBatchCreateTransRecords(ByVal request As NCFBatchCreateTransRecords.Request) As NCFBatchCreateTransRecords.Response

        ''' <summary>
        ''' The asynchronous start of NCFBatchCreateTransRecords.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginNCFBatchCreateTransRecords(ByVal request As NCFBatchCreateTransRecords.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes NCFBatchCreateTransRecords.
        ''' </summary>
        Function EndNCFBatchCreateTransRecords(ByVal e As IAsyncResult) As NCFBatchCreateTransRecords.Response

        ''' <summary>
        ''' The NCF batch pre-process step. It is declared independently, so a caller must supply
        ''' whatever batch identification its Request requires.
        ''' </summary>
        <OperationContract()>
        Function NCFBatchPreProcess(ByVal request As NCFBatchPreProcess.Request) As NCFBatchPreProcess.Response

        ''' <summary>
        ''' The asynchronous start of NCFBatchPreProcess.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginNCFBatchPreProcess(ByVal request As NCFBatchPreProcess.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes NCFBatchPreProcess.
        ''' </summary>
        Function EndNCFBatchPreProcess(ByVal e As IAsyncResult) As NCFBatchPreProcess.Response

        ''' <summary>
        ''' The NCF batch submit step, with its own request and response types.
        ''' </summary>
        <OperationContract()>
        Function NCFBatchSubmit(ByVal request As NCFBatchSubmit.Request) As NCFBatchSubmit.Response

        ''' <summary>
        ''' The asynchronous start of NCFBatchSubmit.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginNCFBatchSubmit(ByVal request As NCFBatchSubmit.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes NCFBatchSubmit.
        ''' </summary>
        Function EndNCFBatchSubmit(ByVal e As IAsyncResult) As NCFBatchSubmit.Response

        ''' <summary>
        ''' The NCF batch summary, typed separately so that summary data does not have to share a
        ''' shape with the submit response.
        ''' </summary>
        <OperationContract()>
        Function NCFBatchSummary(ByVal request As NCFBatchSummary.Request) As NCFBatchSummary.Response

        ''' <summary>
        ''' The asynchronous start of NCFBatchSummary.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginNCFBatchSummary(ByVal request As NCFBatchSummary.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes NCFBatchSummary.
        ''' </summary>
        Function EndNCFBatchSummary(ByVal e As IAsyncResult) As NCFBatchSummary.Response

        ' Create CLUE Auto Order Trigger.
        <OperationContract()>
        Function OrderClueAuto(ByVal request As OrderClueAuto.Request) As OrderClueAuto.Response

        ''' <summary>
        ''' The asynchronous start of OrderClueAuto, declared just above this line.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginOrderClueAuto(ByVal request As OrderClueAuto.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes OrderClueAuto.
        ''' </summary>
        Function EndOrderClueAuto(ByVal e As IAsyncResult) As OrderClueAuto.Response

        ''' <summary>
        ''' This loads the CLUE auto report object and follows the usual three-method layout.
        ''' </summary>
        <OperationContract()>
        Function LoadCLUEAutoReportObject(ByVal request As LoadCLUEAutoReportObject.Request) As LoadCLUEAutoReportObject.Response

        ''' <summary>
        ''' The parameter list continues on the next line. Visual Basic allows an implicit line
        ''' continuation after a comma, so the signature is the same as a single-line one.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCLUEAutoReportObject(ByVal request As LoadCLUEAutoReportObject.Request,
                                               ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes LoadCLUEAutoReportObject.
        ''' </summary>
        Function EndLoadCLUEAutoReportObject(ByVal e As IAsyncResult) As LoadCLUEAutoReportObject.Response

        ''' <summary>
        ''' This orders a credit report. The TUNA credit report below uses separate message types
        ''' and is a different operation.
        ''' </summary>
        <OperationContract()>
        Function OrderCreditReport(request As OrderCreditReport.Request) As OrderCreditReport.Response

        ''' <summary>
        ''' The asynchronous start of OrderCreditReport. The parameter has no ByVal here, which
        ''' makes no difference because ByVal is the default.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginOrderCreditReport(request As OrderCreditReport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes OrderCreditReport.
        ''' </summary>
        Function EndOrderCreditReport(ByVal e As IAsyncResult) As OrderCreditReport.Response

        ''' <summary>
        ''' This orders a TUNA credit report, with its own request and response and an asynchronous
        ''' pair.
        ''' </summary>
        <OperationContract()>
        Function OrderTUNACreditReport(request As OrderTUNACreditReport.Request) As OrderTUNACreditReport.Response

        ''' <summary>
        ''' The asynchronous start of OrderTUNACreditReport.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginOrderTUNACreditReport(request As OrderTUNACreditReport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes OrderTUNACreditReport.
        ''' </summary>
        Function EndOrderTUNACreditReport(ByVal e As IAsyncResult) As OrderTUNACreditReport.Response


        ''' <summary>
        ''' This loads TransUnion transmissions. It is synchronous only.
        ''' </summary>
        <OperationContract()>
        Function LoadTransUnionTransmissions(ByVal request As LoadTransUnionTransmissions.Request) As LoadTransUnionTransmissions.Response

        ''' <summary>
        ''' This echo test is declared like any other operation. Its payload is still a typed
        ''' request and response, so a caller needs a PerformTUNAEchoTest.Request even for a
        ''' connectivity check.
        ''' </summary>
        <OperationContract()>
        Function PerformTUNAEchoTest(ByVal request As PerformTUNAEchoTest.Request) As PerformTUNAEchoTest.Response


        ''' <summary>
        ''' The driver risk alert order is synchronous only in this contract.
        ''' </summary>
        <OperationContract()>
        Function OrderTransUnionDriverRiskAlertReport(ByVal request As OrderTransUnionDriverRiskAlertReport.Request) As OrderTransUnionDriverRiskAlertReport.Response


        ''' <summary>
        ''' This orders a vehicle history report. The processing step below is a separate operation,
        ''' so ordering and processing are two calls.
        ''' </summary>
        <OperationContract()>
        Function OrderTUNAVehicleHistoryReport(request As OrderTUNAVehicleHistoryReport.Request) As OrderTUNAVehicleHistoryReport.Response

        ''' <summary>
        ''' The asynchronous start of OrderTUNAVehicleHistoryReport.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginOrderTUNAVehicleHistoryReport(request As OrderTUNAVehicleHistoryReport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes OrderTUNAVehicleHistoryReport.
        ''' </summary>
        Function EndOrderTUNAVehicleHistoryReport(ByVal e As IAsyncResult) As OrderTUNAVehicleHistoryReport.Response


        ''' <summary>
        ''' This processes vehicle history as an operation separate from the order above, with its
        ''' own message types.
        ''' </summary>
        <OperationContract()>
        Function ProcessTUNAVehicleHistory(ByVal request As ProcessTUNAVehicleHistory.Request) As ProcessTUNAVehicleHistory.Response

        ''' <summary>
        ''' The asynchronous start of ProcessTUNAVehicleHistory.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessTUNAVehicleHistory(ByVal request As ProcessTUNAVehicleHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes ProcessTUNAVehicleHistory.
        ''' </summary>
        Function EndProcessTUNAVehicleHistory(ByVal e As IAsyncResult) As ProcessTUNAVehicleHistory.Response


        ''' <summary>
        ''' This orders an RVP driver search report. The related load, update and process operations
        ''' follow below.
        ''' </summary>
        <OperationContract()>
        Function OrderTransUnionRVPDriverSearchReport(ByVal request As OrderTransUnionRVPDriverSearchReport.Request) As OrderTransUnionRVPDriverSearchReport.Response

        ''' <summary>
        ''' The asynchronous start of OrderTransUnionRVPDriverSearchReport.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginOrderTransUnionRVPDriverSearchReport(ByVal request As OrderTransUnionRVPDriverSearchReport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes OrderTransUnionRVPDriverSearchReport.
        ''' </summary>
        Function EndOrderTransUnionRVPDriverSearchReport(ByVal e As IAsyncResult) As OrderTransUnionRVPDriverSearchReport.Response

        'new methods added for TransUnion RVP process
        <OperationContract()>
        Function LoadTransUnionRVPImportedDrivers(ByVal request As LoadTransUnionRVPImportedDrivers.Request) As LoadTransUnionRVPImportedDrivers.Response

        ''' <summary>
        ''' The asynchronous start of LoadTransUnionRVPImportedDrivers, declared just above this
        ''' line.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadTransUnionRVPImportedDrivers(ByVal request As LoadTransUnionRVPImportedDrivers.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes LoadTransUnionRVPImportedDrivers.
        ''' </summary>
        Function EndLoadTransUnionRVPImportedDrivers(ByVal e As IAsyncResult) As LoadTransUnionRVPImportedDrivers.Response

        ''' <summary>
        ''' This updates and produces RVP imports in one call, like UpdateAndProduceSAQImports but
        ''' with its own message types.
        ''' </summary>
        <OperationContract()>
        Function UpdateAndProduceRVPImports(ByVal request As UpdateAndProduceRVPImports.Request) As UpdateAndProduceRVPImports.Response

        ''' <summary>
        ''' The asynchronous start of UpdateAndProduceRVPImports.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateAndProduceRVPImports(ByVal request As UpdateAndProduceRVPImports.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes UpdateAndProduceRVPImports.
        ''' </summary>
        Function EndUpdateAndProduceRVPImports(ByVal e As IAsyncResult) As UpdateAndProduceRVPImports.Response

        ''' <summary>
        ''' This processes an RVP driver search. It is distinct from ordering the search report,
        ''' which is a separate operation above.
        ''' </summary>
        <OperationContract()>
        Function ProcessTransUnionRVPDriverSearch(ByVal request As ProcessTransUnionRVPDriverSearch.Request) As ProcessTransUnionRVPDriverSearch.Response

        ''' <summary>
        ''' The asynchronous start of ProcessTransUnionRVPDriverSearch.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessTransUnionRVPDriverSearch(ByVal request As ProcessTransUnionRVPDriverSearch.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes ProcessTransUnionRVPDriverSearch.
        ''' </summary>
        Function EndProcessTransUnionRVPDriverSearch(ByVal e As IAsyncResult) As ProcessTransUnionRVPDriverSearch.Response

        ''' <summary>
        ''' This fills policy image data. The filled data comes back in
        ''' FillPolicyImageData.Response; nothing is written into the caller's request object.
        ''' </summary>
        <OperationContract()>
        Function FillPolicyImageData(ByVal request As FillPolicyImageData.Request) As FillPolicyImageData.Response

        ''' <summary>
        ''' The asynchronous start of FillPolicyImageData.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginFillPolicyImageData(ByVal request As FillPolicyImageData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes FillPolicyImageData.
        ''' </summary>
        Function EndFillPolicyImageData(ByVal e As IAsyncResult) As FillPolicyImageData.Response

        ' Order Clue Property Report
        <OperationContract()>
        Function OrderCluePropertyReport(request As OrderCluePropertyReport.Request) As OrderCluePropertyReport.Response

        ''' <summary>
        ''' The asynchronous start of OrderCluePropertyReport, declared just above this line.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginOrderCluePropertyReport(request As OrderCluePropertyReport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes OrderCluePropertyReport.
        ''' </summary>
        Function EndOrderCluePropertyReport(ByVal e As IAsyncResult) As OrderCluePropertyReport.Response

        ''' <summary>
        ''' This loads the CLUE property report object. It is the property counterpart of
        ''' LoadCLUEAutoReportObject and has separate types.
        ''' </summary>
        <OperationContract()>
        Function LoadCLUEPropertyReportObject(request As LoadCLUEPropertyReportObject.Request) As LoadCLUEPropertyReportObject.Response

        ''' <summary>
        ''' The asynchronous start of LoadCLUEPropertyReportObject.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCLUEPropertyReportObject(request As LoadCLUEPropertyReportObject.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes LoadCLUEPropertyReportObject.
        ''' </summary>
        Function EndLoadCLUEPropertyReportObject(ByVal e As IAsyncResult) As LoadCLUEPropertyReportObject.Response
#End Region
#Region "View Reports..."

        ''' <summary>
        ''' This loads the data for the view reports screen in one round trip through
        ''' LoadViewReportsScreenData.Response.
        ''' </summary>
        <OperationContract()>
        Function LoadViewReportsScreenData(ByVal request As LoadViewReportsScreenData.Request) As LoadViewReportsScreenData.Response

        ''' <summary>
        ''' The asynchronous start of LoadViewReportsScreenData. It suits screen code that must stay
        ''' responsive while the data loads.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadViewReportsScreenData(ByVal request As LoadViewReportsScreenData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes LoadViewReportsScreenData.
        ''' </summary>
        Function EndLoadViewReportsScreenData(ByVal e As IAsyncResult) As LoadViewReportsScreenData.Response

        ''' <summary>
        ''' This deletes a report identified by DeleteReport.Request. The Response is the only
        ''' confirmation the caller receives.
        ''' </summary>
        <OperationContract()>
        Function DeleteReport(ByVal request As DeleteReport.Request) As DeleteReport.Response

        ''' <summary>
        ''' The asynchronous start of DeleteReport. The delete is confirmed only once
        ''' EndDeleteReport returns without a fault.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteReport(ByVal request As DeleteReport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes DeleteReport.
        ''' </summary>
        Function EndDeleteReport(ByVal e As IAsyncResult) As DeleteReport.Response

        ''' <summary>
        ''' This processes an MVR. The separately typed ProcessVeriskIIXMVR below is a different
        ''' operation, not an overload.
        ''' </summary>
        <OperationContract()>
        Function ProcessMVR(ByVal request As ProcessMVR.Request) As ProcessMVR.Response

        ''' <summary>
        ''' The asynchronous start of ProcessMVR.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessMVR(ByVal request As ProcessMVR.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes ProcessMVR.
        ''' </summary>
        Function EndProcessMVR(ByVal e As IAsyncResult) As ProcessMVR.Response

        ''' <summary>
        ''' WCF does not allow overloads sharing one operation name, so this processor has its own
        ''' name and message types instead of reusing ProcessMVR.
        ''' </summary>
        <OperationContract()>
        Function ProcessVeriskIIXMVR(ByVal request As ProcessVeriskIIXMVR.Request) As ProcessVeriskIIXMVR.Response

        ''' <summary>
        ''' The asynchronous start of ProcessVeriskIIXMVR.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessVeriskIIXMVR(ByVal request As ProcessVeriskIIXMVR.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes ProcessVeriskIIXMVR.
        ''' </summary>
        Function EndProcessVeriskIIXMVR(ByVal e As IAsyncResult) As ProcessVeriskIIXMVR.Response


        ' Handle Special Codes for CLUE Auto
        <OperationContract()>
        Function ProcessCLUEAuto(ByVal request As ProcessCLUEAuto.Request) As ProcessCLUEAuto.Response

        ''' <summary>
        ''' The asynchronous start of ProcessCLUEAuto, declared just above this line.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessCLUEAuto(ByVal request As ProcessCLUEAuto.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes ProcessCLUEAuto.
        ''' </summary>
        Function EndProcessCLUEAuto(ByVal e As IAsyncResult) As ProcessCLUEAuto.Response


        ' Create Daily Import for CLUE Property
        <OperationContract()>
        Function ProcessCLUEProperty(ByVal request As ProcessCLUEProperty.Request) As ProcessCLUEProperty.Response

        ''' <summary>
        ''' The asynchronous start of ProcessCLUEProperty, declared just above this line.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessCLUEProperty(ByVal request As ProcessCLUEProperty.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes ProcessCLUEProperty.
        ''' </summary>
        Function EndProcessCLUEProperty(ByVal e As IAsyncResult) As ProcessCLUEProperty.Response


        ''' <summary>
        ''' This processes NCF data. ProcessFullNCF below is a different operation with its own
        ''' request.
        ''' </summary>
        <OperationContract()>
        Function ProcessNCF(ByVal request As ProcessNCF.Request) As ProcessNCF.Response

        ''' <summary>
        ''' The asynchronous start of ProcessNCF.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessNCF(ByVal request As ProcessNCF.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes ProcessNCF.
        ''' </summary>
        Function EndProcessNCF(ByVal e As IAsyncResult) As ProcessNCF.Response

        ''' <summary>
        ''' This is the full NCF processing variant. Because its types are separate, a caller
        ''' chooses full or standard processing by which operation it calls, not by a flag.
        ''' </summary>
        <OperationContract()>
        Function ProcessFullNCF(ByVal request As ProcessFullNCF.Request) As ProcessFullNCF.Response

        ''' <summary>
        ''' The asynchronous start of ProcessFullNCF.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessFullNCF(ByVal request As ProcessFullNCF.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes ProcessFullNCF.
        ''' </summary>
        Function EndProcessFullNCF(ByVal e As IAsyncResult) As ProcessFullNCF.Response

        ''' <summary>
        ''' This processes ISO PPC data and has an asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function ProcessISOPPC(ByVal request As ProcessISOPPC.Request) As ProcessISOPPC.Response

        ''' <summary>
        ''' The asynchronous start of ProcessISOPPC.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessISOPPC(ByVal request As ProcessISOPPC.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes ProcessISOPPC.
        ''' </summary>
        Function EndProcessISOPPC(ByVal e As IAsyncResult) As ProcessISOPPC.Response

        ''' <summary>
        ''' This processes the view of imported data, with its own request and response types.
        ''' </summary>
        <OperationContract()>
        Function ProcessViewImported(request As ProcessViewImported.Request) As ProcessViewImported.Response

        ''' <summary>
        ''' The asynchronous start of ProcessViewImported.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessViewImported(request As ProcessViewImported.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes ProcessViewImported.
        ''' </summary>
        Function EndProcessViewImported(ByVal e As IAsyncResult) As ProcessViewImported.Response

        ''' <summary>
        ''' The method is spelled LoadRAWReportData and the type LoadRawReportData. They are the
        ''' same type because identifiers ignore case, but clients see the operation as
        ''' LoadRAWReportData.
        ''' </summary>
        <OperationContract()>
        Function LoadRAWReportData(ByVal request As LoadRawReportData.Request) As LoadRawReportData.Response

        ''' <summary>
        ''' The asynchronous start of LoadRAWReportData. It keeps the RAW casing so the derived
        ''' operation name matches the synchronous method.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadRAWReportData(ByVal request As LoadRawReportData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes LoadRAWReportData.
        ''' </summary>
        Function EndLoadRAWReportData(ByVal e As IAsyncResult) As LoadRawReportData.Response

#End Region
#Region "Auto"

        ''' <summary>
        ''' This orders an SAQ. The load, fill and update operations that follow each have their own
        ''' types.
        ''' </summary>
        <OperationContract()>
        Function OrderSAQ(ByVal request As OrderSAQ.Request) As OrderSAQ.Response

        ''' <summary>
        ''' The asynchronous start of OrderSAQ.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginOrderSAQ(ByVal request As OrderSAQ.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes OrderSAQ.
        ''' </summary>
        Function EndOrderSAQ(ByVal e As IAsyncResult) As OrderSAQ.Response

        ''' <summary>
        ''' Loading an SAQ imported driver is synchronous only, unlike the other SAQ operations
        ''' around it.
        ''' </summary>
        <OperationContract()>
        Function LoadSAQImportedDriver(ByVal request As LoadSAQImportedDriver.Request) As LoadSAQImportedDriver.Response

        ''' <summary>
        ''' This fills SAQ data and returns the result in FillSAQData.Response.
        ''' </summary>
        <OperationContract()>
        Function FillSAQData(ByVal request As FillSAQData.Request) As FillSAQData.Response

        ''' <summary>
        ''' The asynchronous start of FillSAQData.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginFillSAQData(ByVal request As FillSAQData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes FillSAQData.
        ''' </summary>
        Function EndFillSAQData(ByVal e As IAsyncResult) As FillSAQData.Response

        ''' <summary>
        ''' This loads an SAQ order and has an asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadSAQOrder(request As LoadSAQOrder.Request) As LoadSAQOrder.Response

        ''' <summary>
        ''' The asynchronous start of LoadSAQOrder.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSAQOrder(request As LoadSAQOrder.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes LoadSAQOrder.
        ''' </summary>
        Function EndLoadSAQOrder(ByVal e As IAsyncResult) As LoadSAQOrder.Response

        ''' <summary>
        ''' This updates SAQ imports. Unlike UpdateAndProduceSAQImports, its name does not describe
        ''' a produce step, and its types are separate.
        ''' </summary>
        <OperationContract()>
        Function UpdateSAQImports(request As UpdateSAQImports.Request) As UpdateSAQImports.Response

        ''' <summary>
        ''' The asynchronous start of UpdateSAQImports.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateSAQImports(request As UpdateSAQImports.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes UpdateSAQImports.
        ''' </summary>
        Function EndUpdateSAQImports(ByVal e As IAsyncResult) As UpdateSAQImports.Response

#End Region
#Region " Account Lookup "

        ''' <summary>
        ''' This lists accounts. Together with SaveAccount and DeleteAccount below, it gives the
        ''' account lookup group a load, save and delete.
        ''' </summary>
        <OperationContract()>
        Function LoadAccountList(ByVal request As LoadAccountList.Request) As LoadAccountList.Response

        ''' <summary>
        ''' The asynchronous start of LoadAccountList.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAccountList(ByVal request As LoadAccountList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes LoadAccountList.
        ''' </summary>
        Function EndLoadAccountList(ByVal e As IAsyncResult) As LoadAccountList.Response

        ''' <summary>
        ''' This saves an account. Whether the save inserts or updates can only depend on the
        ''' contents of SaveAccount.Request.
        ''' </summary>
        <OperationContract()>
        Function SaveAccount(ByVal request As SaveAccount.Request) As SaveAccount.Response

        ''' <summary>
        ''' The asynchronous start of SaveAccount.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAccount(ByVal request As SaveAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes SaveAccount.
        ''' </summary>
        Function EndSaveAccount(ByVal e As IAsyncResult) As SaveAccount.Response

        ''' <summary>
        ''' This deletes an account identified through DeleteAccount.Request.
        ''' </summary>
        <OperationContract()>
        Function DeleteAccount(ByVal request As DeleteAccount.Request) As DeleteAccount.Response

        ''' <summary>
        ''' The asynchronous start of DeleteAccount.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteAccount(ByVal request As DeleteAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes DeleteAccount.
        ''' </summary>
        Function EndDeleteAccount(ByVal e As IAsyncResult) As DeleteAccount.Response

#End Region
#Region " Comparative Rater "
        ''' <summary>
        ''' The explicit Name pins the wire operation name to LoginFailure. The method can be
        ''' renamed without breaking clients, but then BeginLoginFailure, which has no Name, would
        ''' no longer derive a matching name unless it is given one too.
        ''' </summary>
        <OperationContract(name:="LoginFailure")>
        Function LoginFailure(ByVal request As ComparativeRater.LoginFailure.Request) As ComparativeRater.LoginFailure.Response

        ''' <summary>
        ''' This method sets no Name, so WCF takes the operation name LoginFailure from
        ''' BeginLoginFailure, which matches the explicit name on the synchronous method and keeps
        ''' the pair linked.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoginFailure(ByVal request As ComparativeRater.LoginFailure.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes LoginFailure and returns the ComparativeRater.LoginFailure.Response.
        ''' </summary>
        Function EndLoginFailure(ByVal e As IAsyncResult) As ComparativeRater.LoginFailure.Response

        ''' <summary>
        ''' The Name equals the method name, so the wire name is SubmitAndRate and it is protected
        ''' from a method rename. Its message types come from the ComparativeRater container.
        ''' </summary>
        <OperationContract(name:="SubmitAndRate")>
        Function SubmitAndRate(ByVal request As ComparativeRater.SubmitAndRate.Request) As ComparativeRater.SubmitAndRate.Response

        ''' <summary>
        ''' The asynchronous start of SubmitAndRate. It derives the same operation name as the
        ''' explicitly named synchronous method.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSubmitAndRate(ByVal request As ComparativeRater.SubmitAndRate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes SubmitAndRate.
        ''' </summary>
        Function EndSubmitAndRate(ByVal e As IAsyncResult) As ComparativeRater.SubmitAndRate.Response

        ''' <summary>
        ''' SubmitRateAndIssue is a separate operation from SubmitAndRate, with its own types, so
        ''' issuing is selected by which operation is called.
        ''' </summary>
        <OperationContract(name:="SubmitRateAndIssue")>
        Function SubmitRateAndIssue(ByVal request As ComparativeRater.SubmitRateAndIssue.Request) As ComparativeRater.SubmitRateAndIssue.Response

        ''' <summary>
        ''' The asynchronous start of SubmitRateAndIssue.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSubmitRateAndIssue(ByVal request As ComparativeRater.SubmitRateAndIssue.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes SubmitRateAndIssue.
        ''' </summary>
        Function EndSubmitRateAndIssue(ByVal e As IAsyncResult) As ComparativeRater.SubmitRateAndIssue.Response

        ''' <summary>
        ''' This looks up vehicle information. Its wire name is fixed to VehicleInformationLookup by
        ''' the explicit Name.
        ''' </summary>
        <OperationContract(name:="VehicleInformationLookup")>
        Function VehicleInformationLookup(ByVal request As ComparativeRater.VehicleInformationLookup.Request) As ComparativeRater.VehicleInformationLookup.Response

        ''' <summary>
        ''' The asynchronous start of VehicleInformationLookup.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginVehicleInformationLookup(ByVal request As ComparativeRater.VehicleInformationLookup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes VehicleInformationLookup.
        ''' </summary>
        Function EndVehicleInformationLookup(ByVal e As IAsyncResult) As ComparativeRater.VehicleInformationLookup.Response

        ''' <summary>
        ''' This generates static data for the comparative rater. The explicit Name fixes the wire
        ''' name.
        ''' </summary>
        <OperationContract(name:="GenerateStaticData")>
        Function GenerateStaticData(ByVal request As ComparativeRater.GenerateStaticData.Request) As ComparativeRater.GenerateStaticData.Response

        ''' <summary>
        ''' The asynchronous start of GenerateStaticData.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGenerateStaticData(ByVal request As ComparativeRater.GenerateStaticData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes GenerateStaticData.
        ''' </summary>
        Function EndGenerateStaticData(ByVal e As IAsyncResult) As ComparativeRater.GenerateStaticData.Response

        ''' <summary>
        ''' This translation operation has an explicit Name but no Begin/End pair, so it is blocking
        ''' only.
        ''' </summary>
        <OperationContract(name:="TranslateToString")>
        Function TranslateToString(ByVal request As ComparativeRater.TranslateToString.Request) As ComparativeRater.TranslateToString.Response

        ''' <summary>
        ''' This is the image counterpart of TranslateToString. It is also synchronous only and has
        ''' its own types.
        ''' </summary>
        <OperationContract(name:="TranslateToImage")>
        Function TranslateToImage(ByVal request As ComparativeRater.TranslateToImage.Request) As ComparativeRater.TranslateToImage.Response

        ''' <summary>
        ''' This generates request XML. The XML comes back inside the response message, so it is
        ''' serialized as data within the SOAP body.
        ''' </summary>
        <OperationContract(name:="GenerateRequestXML")>
        Function GenerateRequestXML(ByVal request As ComparativeRater.GenerateRequestXML.Request) As ComparativeRater.GenerateRequestXML.Response

#End Region
#End Region
#Region " Do not put under claims "

#Region "DHI"

        ''' <summary>
        ''' This orders a DHI driver search. It is synchronous only, as is the transmission load
        ''' that follows.
        ''' </summary>
        <OperationContract()>
        Function OrderDHIDriverSearch(ByVal request As OrderDHIDriverSearch.Request) As OrderDHIDriverSearch.Response

        ''' <summary>
        ''' This loads DHI transmissions synchronously.
        ''' </summary>
        <OperationContract()>
        Function LoadDHITransmissions(ByVal request As LoadDHITransmissions.Request) As LoadDHITransmissions.Response

#End Region
#Region "EagleEyeScore"

        ''' <summary>
        ''' This orders an eagle eye score and is synchronous only.
        ''' </summary>
        <OperationContract()>
        Function OrderEagleEyeScore(ByVal request As OrderEagleEyeScore.Request) As OrderEagleEyeScore.Response

        ''' <summary>
        ''' This loads eagle eye transmissions synchronously.
        ''' </summary>
        <OperationContract()>
        Function LoadEagleEyeTransmissions(ByVal request As LoadEagleEyeTransmissions.Request) As LoadEagleEyeTransmissions.Response

#End Region

        ''' <summary>
        ''' This processes metro reports, with an asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function ProcessMetroReports(ByVal request As ProcessMetroReports.Request) As ProcessMetroReports.Response

        ''' <summary>
        ''' The asynchronous start of ProcessMetroReports.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessMetroReports(ByVal request As ProcessMetroReports.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes ProcessMetroReports.
        ''' </summary>
        Function EndProcessMetroReports(ByVal e As IAsyncResult) As ProcessMetroReports.Response

        ''' <summary>
        ''' This is the real-time inquiry, separate from the report processing above. It has its own
        ''' message types.
        ''' </summary>
        <OperationContract()>
        Function ProcessMetroRealTimeInquiry(ByVal request As ProcessMetroRealTimeInquiry.Request) As ProcessMetroRealTimeInquiry.Response

        ''' <summary>
        ''' The asynchronous start of ProcessMetroRealTimeInquiry. The blank lines before its End
        ''' method do not affect the pairing.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessMetroRealTimeInquiry(ByVal request As ProcessMetroRealTimeInquiry.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult


        ''' <summary>
        ''' This completes ProcessMetroRealTimeInquiry.
        ''' </summary>
        Function EndProcessMetroRealTimeInquiry(ByVal e As IAsyncResult) As ProcessMetroRealTimeInquiry.Response

        ''' <summary>
        ''' This loads all metro records for one claim, with the claim identified in the request.
        ''' </summary>
        <OperationContract()>
        Function LoadAllMetroRecordsForClaim(ByVal request As LoadAllMetroRecordsForClaim.Request) As LoadAllMetroRecordsForClaim.Response

        ''' <summary>
        ''' The asynchronous start of LoadAllMetroRecordsForClaim.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllMetroRecordsForClaim(ByVal request As LoadAllMetroRecordsForClaim.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult


        ''' <summary>
        ''' This completes LoadAllMetroRecordsForClaim.
        ''' </summary>
        Function EndLoadAllMetroRecordsForClaim(ByVal e As IAsyncResult) As LoadAllMetroRecordsForClaim.Response


#End Region

#Region "SQUIRES"

        ''' <summary>
        ''' The operation is named VerifyInsurance but uses InsuranceVerification message types. The
        ''' wire name comes from the method, so clients call VerifyInsurance.
        ''' </summary>
        <OperationContract()>
        Function VerifyInsurance(ByVal request As InsuranceVerification.Request) As InsuranceVerification.Response

        ''' <summary>
        ''' BeginVerifyInsurance derives the operation name VerifyInsurance and uses the same
        ''' InsuranceVerification types, which keeps the pairing valid.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginVerifyInsurance(ByVal request As InsuranceVerification.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes VerifyInsurance.
        ''' </summary>
        Function EndVerifyInsurance(ByVal e As IAsyncResult) As InsuranceVerification.Response

#End Region

        '###########################################################################################
        '# CCC section 
        '###########################################################################################
        <OperationContract()>
        Function ProcessCCCBusinessEvent(request As ProcessCCCBusinessEvent.Request) As ProcessCCCBusinessEvent.Response

        ''' <summary>
        ''' This processes CCC documents and images. Any binary content travels inside the
        ''' serialized response or request rather than as a stream.
        ''' </summary>
        <OperationContract()>
        Function ProcessCCCDocumentsImages(request As ProcessCCCDocumentsImages.Request) As ProcessCCCDocumentsImages.Response

        ''' <summary>
        ''' This processes a CCC estimate. It is synchronous only, like every operation in this
        ''' section.
        ''' </summary>
        <OperationContract()>
        Function ProcessCCCEstimate(request As ProcessCCCEstimate.Request) As ProcessCCCEstimate.Response

        ''' <summary>
        ''' This saves a CCC transmission. It has no asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function SaveCCCTransmission(request As SaveCCCTransmission.Request) As SaveCCCTransmission.Response


        '###########################################################################################
        '# ALI section 
        '###########################################################################################

        <OperationContract()>
        Function ProcessALI(request As ProcessALI.Request) As ProcessALI.Response

        ''' <summary>
        ''' This loads insight XMLs through a typed request and response.
        ''' </summary>
        <OperationContract()>
        Function LoadInsightXMLs(request As LoadInsightXMLs.Request) As LoadInsightXMLs.Response

        ''' <summary>
        ''' This updates ALI match codes. It is synchronous only, like the rest of this section.
        ''' </summary>
        <OperationContract()>
        Function UpdateALIMatchCodes(request As UpdateALIMatchCodes.Request) As UpdateALIMatchCodes.Response

        '###########################################################################################
        '# Copart section - Vehicle Processing
        '###########################################################################################

        <OperationContract()>
        Function CopartProcessLotUpdates(request As CopartProcessLotUpdates.Request) As CopartProcessLotUpdates.Response

        ''' <summary>
        ''' The asynchronous start of CopartProcessLotUpdates, declared just above this line.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCopartProcessLotUpdates(request As CopartProcessLotUpdates.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes CopartProcessLotUpdates.
        ''' </summary>
        Function EndCopartProcessLotUpdates(ByVal e As IAsyncResult) As CopartProcessLotUpdates.Response

        ''' <summary>
        ''' This cancels an APS2 assignment. Add, update and cancel are separate operations, each
        ''' with its own types.
        ''' </summary>
        <OperationContract()>
        Function CopartCancelAPS2Assignment(request As CopartCancelAPS2Assignment.Request) As CopartCancelAPS2Assignment.Response

        ''' <summary>
        ''' The asynchronous start of CopartCancelAPS2Assignment.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCopartCancelAPS2Assignment(request As CopartCancelAPS2Assignment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes CopartCancelAPS2Assignment.
        ''' </summary>
        Function EndCopartCancelAPS2Assignment(ByVal e As IAsyncResult) As CopartCancelAPS2Assignment.Response

        ''' <summary>
        ''' This updates an APS2 assignment.
        ''' </summary>
        <OperationContract()>
        Function CopartUpdateAPS2Assignment(request As CopartUpdateAPS2Assignment.Request) As CopartUpdateAPS2Assignment.Response

        ''' <summary>
        ''' The asynchronous start of CopartUpdateAPS2Assignment.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCopartUpdateAPS2Assignment(request As CopartUpdateAPS2Assignment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes CopartUpdateAPS2Assignment.
        ''' </summary>
        Function EndCopartUpdateAPS2Assignment(ByVal e As IAsyncResult) As CopartUpdateAPS2Assignment.Response

        ''' <summary>
        ''' This adds an APS2 assignment.
        ''' </summary>
        <OperationContract()>
        Function CopartAddAPS2Assignment(request As CopartAddAPS2Assignment.Request) As CopartAddAPS2Assignment.Response

        ''' <summary>
        ''' The asynchronous start of CopartAddAPS2Assignment.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCopartAddAPS2Assignment(request As CopartAddAPS2Assignment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes CopartAddAPS2Assignment.
        ''' </summary>
        Function EndCopartAddAPS2Assignment(ByVal e As IAsyncResult) As CopartAddAPS2Assignment.Response

        ''' <summary>
        ''' This looks up a make code through a request and response.
        ''' </summary>
        <OperationContract()>
        Function CopartGetMakeCode(request As CopartGetMakeCode.Request) As CopartGetMakeCode.Response

        ''' <summary>
        ''' The asynchronous start of CopartGetMakeCode.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCopartGetMakeCode(request As CopartGetMakeCode.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes CopartGetMakeCode.
        ''' </summary>
        Function EndCopartGetMakeCode(ByVal e As IAsyncResult) As CopartGetMakeCode.Response

        ''' <summary>
        ''' This returns static data for the vehicle processing section.
        ''' </summary>
        <OperationContract()>
        Function CopartGetStaticData(request As CopartGetStaticData.Request) As CopartGetStaticData.Response

        ''' <summary>
        ''' The asynchronous start of CopartGetStaticData.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCopartGetStaticData(request As CopartGetStaticData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes CopartGetStaticData.
        ''' </summary>
        Function EndCopartGetStaticData(ByVal e As IAsyncResult) As CopartGetStaticData.Response

        '###########################################################################################
        '# IAA section - Vehicle Processing
        '###########################################################################################

        <OperationContract()>
        Function IAASalvageAssignment(request As IAASalvageAssignment.Request) As IAASalvageAssignment.Response

        ''' <summary>
        ''' The asynchronous start of IAASalvageAssignment, declared just above this line.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginIAASalvageAssignment(request As IAASalvageAssignment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes IAASalvageAssignment.
        ''' </summary>
        Function EndIAASalvageAssignment(ByVal e As IAsyncResult) As IAASalvageAssignment.Response

        ''' <summary>
        ''' This processes a life cycle update, with an asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function ProcessIAALifeCycleUpdate(request As ProcessIAALifeCycleUpdate.Request) As ProcessIAALifeCycleUpdate.Response

        ''' <summary>
        ''' The asynchronous start of ProcessIAALifeCycleUpdate.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessIAALifeCycleUpdate(request As ProcessIAALifeCycleUpdate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes ProcessIAALifeCycleUpdate.
        ''' </summary>
        Function EndProcessIAALifeCycleUpdate(ByVal e As IAsyncResult) As ProcessIAALifeCycleUpdate.Response

        'Pitney Bowes
        <OperationContract()>
        Function PitneyBowesVerifyAddress(ByVal request As PitneyBowesVerifyAddress.Request) As PitneyBowesVerifyAddress.Response

        'Create Integration Token
        <OperationContract()>
        Function CreateIntegrationToken(ByVal request As CreateIntegrationToken.Request) As CreateIntegrationToken.Response

        ''' <summary>
        ''' This loads an integration token. Creating and loading a token are separate operations,
        ''' and neither has an asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function LoadIntegrationToken(ByVal request As LoadIntegrationToken.Request) As LoadIntegrationToken.Response


#Region "Mitchell"

        ''' <summary>
        ''' This sends an appraisal assignment and is synchronous only. The event and load
        ''' operations below do have Begin/End pairs.
        ''' </summary>
        <OperationContract()>
        Function MitchellAppraisalSendAssignment(request As MitchellAppraisalSendAssignment.Request) As MitchellAppraisalSendAssignment.Response

        ''' <summary>
        ''' This handles an appraisal event, with an asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function MitchellAppraisalEvent(request As MitchellAppraisalEvent.Request) As MitchellAppraisalEvent.Response

        ''' <summary>
        ''' The asynchronous start of MitchellAppraisalEvent.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginMitchellAppraisalEvent(request As MitchellAppraisalEvent.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes MitchellAppraisalEvent.
        ''' </summary>
        Function EndMitchellAppraisalEvent(ByVal e As IAsyncResult) As MitchellAppraisalEvent.Response

        ''' <summary>
        ''' This loads an appraisal.
        ''' </summary>
        <OperationContract()>
        Function MitchellAppraisalLoad(request As MitchellAppraisalLoad.Request) As MitchellAppraisalLoad.Response

        ''' <summary>
        ''' The asynchronous start of MitchellAppraisalLoad.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginMitchellAppraisalLoad(request As MitchellAppraisalLoad.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes MitchellAppraisalLoad.
        ''' </summary>
        Function EndMitchellAppraisalLoad(ByVal e As IAsyncResult) As MitchellAppraisalLoad.Response
#End Region

#Region "Netsuite"
        ''' <summary>
        ''' This adds journal entries in one request. Several entries must therefore be carried
        ''' inside NetsuiteAddJournalEntries.Request.
        ''' </summary>
        <OperationContract()>
        Function NetsuiteAddJournalEntries(request As NetsuiteAddJournalEntries.Request) As NetsuiteAddJournalEntries.Response

        ''' <summary>
        ''' The asynchronous start of NetsuiteAddJournalEntries.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginNetsuiteAddJournalEntries(request As NetsuiteAddJournalEntries.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes NetsuiteAddJournalEntries.
        ''' </summary>
        Function EndNetsuiteAddJournalEntries(ByVal e As IAsyncResult) As NetsuiteAddJournalEntries.Response

#End Region


#Region "Weather Analytics"

            ''' <summary>
            ''' The extra indentation here has no effect. These methods are still ordinary members
            ''' of the interface.
            ''' </summary>
            <OperationContract()>
            Function GetWeatherAnalyticsReport(ByVal request As GetWeatherAnalyticsReport.Request) As GetWeatherAnalyticsReport.Response

            ''' <summary>
            ''' The asynchronous start of GetWeatherAnalyticsReport.
            ''' </summary>
            <OperationContract(AsyncPattern:=True)>
            Function BeginGetWeatherAnalyticsReport(ByVal request As GetWeatherAnalyticsReport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

            ''' <summary>
            ''' This completes GetWeatherAnalyticsReport.
            ''' </summary>
            Function EndGetWeatherAnalyticsReport(ByVal e As IAsyncResult) As GetWeatherAnalyticsReport.Response

            ''' <summary>
            ''' This downloads a PDF report. The PDF content comes back inside the response message,
            ''' so its size counts against the binding's message limits.
            ''' </summary>
            <OperationContract()>
            Function DownloadWeatherAnalyticsPdfReport(ByVal request As DownloadWeatherAnalyticsPdfReport.Request) As DownloadWeatherAnalyticsPdfReport.Response

            ''' <summary>
            ''' The asynchronous start of DownloadWeatherAnalyticsPdfReport.
            ''' </summary>
            <OperationContract(AsyncPattern:=True)>
            Function BeginDownloadWeatherAnalyticsPdfReport(ByVal request As DownloadWeatherAnalyticsPdfReport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

            ''' <summary>
            ''' This completes DownloadWeatherAnalyticsPdfReport.
            ''' </summary>
            Function EndDownloadWeatherAnalyticsPdfReport(ByVal e As IAsyncResult) As DownloadWeatherAnalyticsPdfReport.Response

#End Region

#Region "IntegrationServices"

        ''' <summary>
        ''' This looks up a DC policy. Lookup, load, workflow creation and search each have their
        ''' own message types and Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function IntegrationServicesLookupDCPolicy(ByVal request As IntegrationServicesLookupDCPolicy.Request) As IntegrationServicesLookupDCPolicy.Response
        ''' <summary>
        ''' The asynchronous start of IntegrationServicesLookupDCPolicy.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginIntegrationServicesLookupDCPolicy(ByVal request As IntegrationServicesLookupDCPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes IntegrationServicesLookupDCPolicy.
        ''' </summary>
        Function EndIntegrationServicesLookupDCPolicy(ByVal e As IAsyncResult) As IntegrationServicesLookupDCPolicy.Response

        ''' <summary>
        ''' This loads a DC policy, which is distinct from the lookup above.
        ''' </summary>
        <OperationContract()>
        Function IntegrationServicesLoadDCPolicy(ByVal request As IntegrationServicesLoadDCPolicy.Request) As IntegrationServicesLoadDCPolicy.Response
        ''' <summary>
        ''' The asynchronous start of IntegrationServicesLoadDCPolicy.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginIntegrationServicesLoadDCPolicy(ByVal request As IntegrationServicesLoadDCPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes IntegrationServicesLoadDCPolicy.
        ''' </summary>
        Function EndIntegrationServicesLoadDCPolicy(ByVal e As IAsyncResult) As IntegrationServicesLoadDCPolicy.Response

        ''' <summary>
        ''' This creates a workflow for a policy.
        ''' </summary>
        <OperationContract()>
        Function IntegrationServicesCreateWorkflowForPolicy(ByVal request As IntegrationServicesCreateWorkflowForPolicy.Request) As IntegrationServicesCreateWorkflowForPolicy.Response
        ''' <summary>
        ''' The asynchronous start of IntegrationServicesCreateWorkflowForPolicy.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginIntegrationServicesCreateWorkflowForPolicy(ByVal request As IntegrationServicesCreateWorkflowForPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes IntegrationServicesCreateWorkflowForPolicy.
        ''' </summary>
        Function EndIntegrationServicesCreateWorkflowForPolicy(ByVal e As IAsyncResult) As IntegrationServicesCreateWorkflowForPolicy.Response

        ''' <summary>
        ''' This searches policies. Its search criteria live in the request.
        ''' </summary>
        <OperationContract()>
        Function IntegrationServicesPolicySearch(ByVal request As IntegrationServicesPolicySearch.Request) As IntegrationServicesPolicySearch.Response
        ''' <summary>
        ''' The asynchronous start of IntegrationServicesPolicySearch.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginIntegrationServicesPolicySearch(ByVal request As IntegrationServicesPolicySearch.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes IntegrationServicesPolicySearch.
        ''' </summary>
        Function EndIntegrationServicesPolicySearch(ByVal e As IAsyncResult) As IntegrationServicesPolicySearch.Response
#End Region

#Region "ESign"

        ''' <summary>
        ''' LoadESign uses the nested ESign.Load types. Only the method name appears on the wire, so
        ''' the nesting matters only to .NET callers.
        ''' </summary>
        <OperationContract()>
        Function LoadESign(ByVal request As ESign.Load.Request) As ESign.Load.Response

        ''' <summary>
        ''' This saves e-sign data using the ESign.Save types.
        ''' </summary>
        <OperationContract()>
        Function SaveESign(ByVal request As ESign.Save.Request) As ESign.Save.Response

        ''' <summary>
        ''' OperationContract written without parentheses is the same attribute as
        ''' OperationContract() elsewhere in this file.
        ''' </summary>
        <OperationContract>
        Function LoginESign(request As ESign.API.Login.Request) As ESign.API.Login.Response
        ''' <summary>
        ''' This creates and sends an envelope as one operation and returns a single response.
        ''' </summary>
        <OperationContract>
        Function CreateAndSendEnvelope(request As ESign.API.CreateAndSendEnvelope.Request) As ESign.API.CreateAndSendEnvelope.Response

        ''' <summary>
        ''' This returns an envelope's status.
        ''' </summary>
        <OperationContract>
        Function GetEnvelopeStatus(request As ESign.API.GetEnvelopeStatus.Request) As ESign.API.GetEnvelopeStatus.Response
        ''' <summary>
        ''' This voids an envelope.
        ''' </summary>
        <OperationContract>
        Function VoidEnvelope(request As ESign.API.VoidEnvelope.Request) As ESign.API.VoidEnvelope.Response
        ''' <summary>
        ''' This returns the source document.
        ''' </summary>
        <OperationContract>
        Function GetESignSourceDocument(request As ESign.API.GetESignSourceDocument.Request) As ESign.API.GetESignSourceDocument.Response
        ''' <summary>
        ''' GetESignVendor is the wire name, while the message types sit under ESign.GetVendor.
        ''' </summary>
        <OperationContract()>
        Function GetESignVendor(ByVal request As ESign.GetVendor.Request) As ESign.GetVendor.Response
        ''' <summary>
        ''' This loads custom tabs. Loading and saving tabs are separate operations.
        ''' </summary>
        <OperationContract()>
        Function LoadDocuSignCustomTabs(ByVal request As ESign.LoadDocuSignCustomTabs.Request) As ESign.LoadDocuSignCustomTabs.Response
        ''' <summary>
        ''' This saves custom tabs.
        ''' </summary>
        <OperationContract()>
        Function SaveDocuSignCustomTabs(ByVal request As ESign.SaveDocuSignCustomTabs.Request) As ESign.SaveDocuSignCustomTabs.Response
        ''' <summary>
        ''' This resends an envelope. It is a separate operation from CreateAndSendEnvelope.
        ''' </summary>
        <OperationContract()>
        Function ResendEnvelope(request As ESign.API.ResendEnvelope.Request) As ESign.API.ResendEnvelope.Response

        ''' <summary>
        ''' This loads e-sign history. Like the rest of this group, it is synchronous only.
        ''' </summary>
        <OperationContract()>
        Function LoadESignHistory(ByVal request As ESign.LoadESignHistory.Request) As ESign.LoadESignHistory.Response
#End Region
#Region "A.M. Best"

        ''' <summary>
        ''' This property lookup is synchronous, as is the auto lookup below.
        ''' </summary>
        <OperationContract()>
        Function APlusPropertyLookup(ByVal request As APlusPropertyLookup.Request) As APlusPropertyLookup.Response
        ''' <summary>
        ''' This is the auto counterpart of APlusPropertyLookup, with its own types.
        ''' </summary>
        <OperationContract()>
        Function APlusAutoLookup(ByVal request As APlusAutoLookup.Request) As APlusAutoLookup.Response

        ''' <summary>
        ''' This processes ISO A-plus auto data, with an asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function ProcessISOAplusAuto(request As ProcessISOAplusAuto.Request) As ProcessISOAplusAuto.Response

        ''' <summary>
        ''' The asynchronous start of ProcessISOAplusAuto.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessISOAplusAuto(request As ProcessISOAplusAuto.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes ProcessISOAplusAuto.
        ''' </summary>
        Function EndProcessISOAplusAuto(ByVal e As IAsyncResult) As ProcessISOAplusAuto.Response

#End Region
#Region "ISO ClaimSearch"

        ''' <summary>
        ''' This processes an ISO claim search response.
        ''' </summary>
        <OperationContract()>
        Function ISOClaimSearchProcessResponse(ByVal request As ISOClaimSearchProcessResponse.Request) As ISOClaimSearchProcessResponse.Response

        ''' <summary>
        ''' The asynchronous start of ISOClaimSearchProcessResponse.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginISOClaimSearchProcessResponse(ByVal request As ISOClaimSearchProcessResponse.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes ISOClaimSearchProcessResponse.
        ''' </summary>
        Function EndISOClaimSearchProcessResponse(ByVal e As IAsyncResult) As ISOClaimSearchProcessResponse.Response

#End Region
#Region "ISO PassportCoverageVerifier"

        ''' <summary>
        ''' This looks up coverage verification.
        ''' </summary>
        <OperationContract()>
        Function ISOPassportCoverageVerifierLookup(ByVal request As ISOPassportCoverageVerifierLookup.Request) As ISOPassportCoverageVerifierLookup.Response
        ''' <summary>
        ''' The asynchronous start of ISOPassportCoverageVerifierLookup.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginISOPassportCoverageVerifierLookup(ByVal request As ISOPassportCoverageVerifierLookup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes ISOPassportCoverageVerifierLookup.
        ''' </summary>
        Function EndISOPassportCoverageVerifierLookup(ByVal e As IAsyncResult) As ISOPassportCoverageVerifierLookup.Response

        ''' <summary>
        ''' This processes coverage verifier auto results. The lookup above is a separate operation.
        ''' </summary>
        <OperationContract()>
        Function ProcessISOCoverageVerifierAuto(request As ProcessISOCoverageVerifierAuto.Request) As ProcessISOCoverageVerifierAuto.Response
        ''' <summary>
        ''' The asynchronous start of ProcessISOCoverageVerifierAuto.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessISOCoverageVerifierAuto(request As ProcessISOCoverageVerifierAuto.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes ProcessISOCoverageVerifierAuto.
        ''' </summary>
        Function EndProcessISOCoverageVerifierAuto(ByVal e As IAsyncResult) As ProcessISOCoverageVerifierAuto.Response

#End Region
#Region "ISO PassportUndisclosedDriverReport"

        ''' <summary>
        ''' This produces the undisclosed driver report, with an asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function ISOPassportUndisclosedDriverReport(ByVal request As ISOPassportUndisclosedDriverReport.Request) As ISOPassportUndisclosedDriverReport.Response
        ''' <summary>
        ''' The asynchronous start of ISOPassportUndisclosedDriverReport.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginISOPassportUndisclosedDriverReport(ByVal request As ISOPassportUndisclosedDriverReport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes ISOPassportUndisclosedDriverReport.
        ''' </summary>
        Function EndISOPassportUndisclosedDriverReport(ByVal e As IAsyncResult) As ISOPassportUndisclosedDriverReport.Response

#End Region
#Region "CLUE (CoreLogic)"

        ''' <summary>
        ''' This places an order. The research-mode variant below has separate types and no
        ''' asynchronous form.
        ''' </summary>
        <OperationContract>
        Function OrderCoreLogic(ByVal request As OrderCoreLogic.Request) As OrderCoreLogic.Response
        ''' <summary>
        ''' This is the research-mode order. A caller picks it by calling this operation, not by
        ''' setting a flag on OrderCoreLogic.
        ''' </summary>
        <OperationContract>
        Function OrderCoreLogicResearchMode(ByVal request As OrderCoreLogicResearchMode.Request) As OrderCoreLogicResearchMode.Response
        ''' <summary>
        ''' This loads PPC/BCEG information synchronously.
        ''' </summary>
        <OperationContract>
        Function LoadPPCBCEGInformation(ByVal request As LoadPPCBCEGInformation.Request) As LoadPPCBCEGInformation.Response

        ''' <summary>
        ''' This loads address verification transmissions synchronously.
        ''' </summary>
        <OperationContract()>
        Function LoadAddressVerificationTransmissions(ByVal request As LoadAddressVerificationTransmissions.Request) As LoadAddressVerificationTransmissions.Response

#End Region
#Region "ISO Protection Class"

        ''' <summary>
        ''' This protection class import has no asynchronous form.
        ''' </summary>
        <OperationContract()>
        Function ProtectionClassImport(request As ProtectionClassImport.Request) As ProtectionClassImport.Response
        ''' <summary>
        ''' This loads ISO transmissions, with an asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadISOTransmissions(request As LoadISOTransmissions.Request) As LoadISOTransmissions.Response
        ''' <summary>
        ''' The asynchronous start of LoadISOTransmissions.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadISOTransmissions(request As LoadISOTransmissions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes LoadISOTransmissions.
        ''' </summary>
        Function EndLoadISOTransmissions(ByVal e As IAsyncResult) As LoadISOTransmissions.Response
        ''' <summary>
        ''' This loads screen data. It is distinct from ISORiskCheckPointOfSaleLookup, which orders
        ''' the lookup.
        ''' </summary>
        <OperationContract>
        Function LoadISORiskCheckPointOfSaleScreenData(request As LoadISORiskCheckPointOfSaleScreenData.Request) As LoadISORiskCheckPointOfSaleScreenData.Response
        ''' <summary>
        ''' The asynchronous start of LoadISORiskCheckPointOfSaleScreenData.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadISORiskCheckPointOfSaleScreenData(request As LoadISORiskCheckPointOfSaleScreenData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes LoadISORiskCheckPointOfSaleScreenData.
        ''' </summary>
        Function EndLoadISORiskCheckPointOfSaleScreenData(ByVal e As IAsyncResult) As LoadISORiskCheckPointOfSaleScreenData.Response
        ''' <summary>
        ''' This updates and produces RCPOS imports in one call.
        ''' </summary>
        <OperationContract()>
        Function UpdateAndProduceRCPOSImports(ByVal request As UpdateAndProduceRCPOSImports.Request) As UpdateAndProduceRCPOSImports.Response
        ''' <summary>
        ''' The asynchronous start of UpdateAndProduceRCPOSImports.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateAndProduceRCPOSImports(ByVal request As UpdateAndProduceRCPOSImports.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes UpdateAndProduceRCPOSImports.
        ''' </summary>
        Function EndUpdateAndProduceRCPOSImports(ByVal e As IAsyncResult) As UpdateAndProduceRCPOSImports.Response

#End Region
#Region "InternetBrands CarsDotCom"

        ''' <summary>
        ''' This orders a vehicle history report synchronously.
        ''' </summary>
        <OperationContract()>
        Function OrderAutoCheckVHR(ByVal request As OrderAutoCheckVHR.Request) As OrderAutoCheckVHR.Response

#End Region
#Region "PitneyBowes"

        ''' <summary>
        ''' This geo tax lookup uses message types nested under PitneyBowes. It is synchronous only.
        ''' </summary>
        <OperationContract()>
        Function GeoTaxLookup(ByVal request As PitneyBowes.GeoTaxLookup.Request) As PitneyBowes.GeoTaxLookup.Response

        ''' <summary>
        ''' This loads a KY tax code by date, with the date passed in the request.
        ''' </summary>
        <OperationContract()>
        Function LoadTaxCodeKYByDate(request As PitneyBowes.LoadTaxCodeKYByDate.Request) As PitneyBowes.LoadTaxCodeKYByDate.Response

        ''' <summary>
        ''' This historical import has a Begin/End pair, unlike the lookups above it.
        ''' </summary>
        <OperationContract()>
        Function KYTaxHistoricalImport(request As KYTaxHistoricalImport.Request) As KYTaxHistoricalImport.Response

        ''' <summary>
        ''' Here the callback parameter also omits ByVal, which is still the default mode.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginKYTaxHistoricalImport(request As KYTaxHistoricalImport.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes KYTaxHistoricalImport.
        ''' </summary>
        Function EndKYTaxHistoricalImport(ByVal e As IAsyncResult) As KYTaxHistoricalImport.Response

#End Region
#Region "LexisNexis"

        ''' <summary>
        ''' This orders a comprehensive ADL report.
        ''' </summary>
        <OperationContract()>
        Function OrderLexisNexisComprehensiveADL(ByVal request As OrderLexisNexisComprehensiveADL.Request) As OrderLexisNexisComprehensiveADL.Response

        ''' <summary>
        ''' The asynchronous start of OrderLexisNexisComprehensiveADL.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginOrderLexisNexisComprehensiveADL(ByVal request As OrderLexisNexisComprehensiveADL.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes OrderLexisNexisComprehensiveADL.
        ''' </summary>
        Function EndOrderLexisNexisComprehensiveADL(ByVal e As IAsyncResult) As OrderLexisNexisComprehensiveADL.Response

        ''' <summary>
        ''' This loads transmissions synchronously.
        ''' </summary>
        <OperationContract()>
        Function LoadLexisNexisTransmissions(ByVal request As LoadLexisNexisTransmissions.Request) As LoadLexisNexisTransmissions.Response

#End Region
#Region "Accident and Casualty Database"
#Region "AutoLink"

        ''' <summary>
        ''' The wire name ACDAutoLinkAppraisalAssignment flattens the nested type path
        ''' ACD.AutoLink.AppraisalAssignment.
        ''' </summary>
        <OperationContract()>
        Function ACDAutoLinkAppraisalAssignment(ByVal request As ACD.AutoLink.AppraisalAssignment.Request) As ACD.AutoLink.AppraisalAssignment.Response

        ''' <summary>
        ''' The asynchronous start of ACDAutoLinkAppraisalAssignment.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginACDAutoLinkAppraisalAssignment(ByVal request As ACD.AutoLink.AppraisalAssignment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This completes ACDAutoLinkAppraisalAssignment.
        ''' </summary>
        Function EndACDAutoLinkAppraisalAssignment(ByVal e As IAsyncResult) As ACD.AutoLink.AppraisalAssignment.Response

        ''' <summary>
        ''' The ACD echo, attachment, appraiser data and estimate operations are each synchronous
        ''' only.
        ''' </summary>
        <OperationContract()>
        Function ProcessACDEcho(request As ACD.AutoLink.ProcessACDEcho.Request) As ACD.AutoLink.ProcessACDEcho.Response

        ''' <summary>
        ''' This processes an ACD attachment.
        ''' </summary>
        <OperationContract()>
        Function ProcessACDAttachment(request As ACD.AutoLink.ProcessACDAttachment.Request) As ACD.AutoLink.ProcessACDAttachment.Response

        ''' <summary>
        ''' This processes ACD appraiser data.
        ''' </summary>
        <OperationContract()>
        Function ProcessACDAppraiserData(request As ACD.AutoLink.ProcessACDAppraiserData.Request) As ACD.AutoLink.ProcessACDAppraiserData.Response

        ''' <summary>
        ''' This processes an ACD estimate.
        ''' </summary>
        <OperationContract()>
        Function ProcessACDEstimate(request As ACD.AutoLink.ProcessACDEstimate.Request) As ACD.AutoLink.ProcessACDEstimate.Response

#End Region
#End Region
#Region " Samba Safety "

        ''' <summary>
        ''' This places an interactive order.
        ''' </summary>
        <OperationContract()>
        Function SambaSafetyADRConnectOrderInteractive(ByVal request As SambaSafety.ADRConnect.OrderInteractive.Request) As SambaSafety.ADRConnect.OrderInteractive.Response
        ''' <summary>
        ''' The asynchronous start of SambaSafetyADRConnectOrderInteractive.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSambaSafetyADRConnectOrderInteractive(ByVal request As SambaSafety.ADRConnect.OrderInteractive.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes SambaSafetyADRConnectOrderInteractive.
        ''' </summary>
        Function EndSambaSafetyADRConnectOrderInteractive(ByVal e As IAsyncResult) As SambaSafety.ADRConnect.OrderInteractive.Response

        ''' <summary>
        ''' This loads transmissions synchronously.
        ''' </summary>
        <OperationContract()>
        Function LoadSambaSafetyTransmissions(ByVal request As LoadSambaSafetyTransmissions.Request) As LoadSambaSafetyTransmissions.Response
        ''' <summary>
        ''' This returns stored passwords through a response message, so they travel in the
        ''' serialized payload.
        ''' </summary>
        <OperationContract()>
        Function LoadSambaSafetyPasswords(ByVal request As LoadSambaSafetyPasswords.Request) As LoadSambaSafetyPasswords.Response

        ''' <summary>
        ''' This changes a password synchronously.
        ''' </summary>
        <OperationContract()>
        Function SambaSafetyADRConnectChangePassword(ByVal request As SambaSafety.ADRConnect.ChangePassword.Request) As SambaSafety.ADRConnect.ChangePassword.Response

        ''' <summary>
        ''' This orders license discovery.
        ''' </summary>
        <OperationContract()>
        Function SambaSafetyADRConnectOrderLicenseDiscovery(ByVal request As SambaSafety.ADRConnect.OrderLicenseDiscovery.Request) As SambaSafety.ADRConnect.OrderLicenseDiscovery.Response
        ''' <summary>
        ''' The asynchronous start of SambaSafetyADRConnectOrderLicenseDiscovery.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSambaSafetyADRConnectOrderLicenseDiscovery(ByVal request As SambaSafety.ADRConnect.OrderLicenseDiscovery.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes SambaSafetyADRConnectOrderLicenseDiscovery.
        ''' </summary>
        Function EndSambaSafetyADRConnectOrderLicenseDiscovery(ByVal e As IAsyncResult) As SambaSafety.ADRConnect.OrderLicenseDiscovery.Response

#End Region
#Region "Symbility"
        ''' <summary>
        ''' This builds a SEP URL and returns it inside the response.
        ''' </summary>
        <OperationContract()>
        Function BuildSEPURL(ByVal request As BuildSEPURL.Request) As BuildSEPURL.Response
        ''' <summary>
        ''' The asynchronous start of BuildSEPURL.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginBuildSEPURL(request As BuildSEPURL.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes BuildSEPURL.
        ''' </summary>
        Function EndBuildSEPURL(ByVal e As IAsyncResult) As BuildSEPURL.Response

#End Region
#Region " Base Rating "
        ''' <summary>
        ''' This E2Value order is synchronous only.
        ''' </summary>
        <OperationContract()>
        Function OrderE2Value(ByVal request As OrderE2Value.Request) As OrderE2Value.Response

        ''' <summary>
        ''' This quote has an asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function TigerRiskCatQuote(ByVal request As TigerRiskCatQuote.Request) As TigerRiskCatQuote.Response

        ''' <summary>
        ''' The asynchronous start of TigerRiskCatQuote.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginTigerRiskCatQuote(ByVal request As TigerRiskCatQuote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes TigerRiskCatQuote.
        ''' </summary>
        Function EndTigerRiskCatQuote(ByVal e As IAsyncResult) As TigerRiskCatQuote.Response
#End Region


#Region " Carfax Transmission "
            ''' <summary>
            ''' This orders a TBC report.
            ''' </summary>
            <OperationContract()>
            Function OrderCarfaxTBC(ByVal request As OrderCarfaxTBC.Request) As OrderCarfaxTBC.Response

            ''' <summary>
            ''' The asynchronous start of OrderCarfaxTBC.
            ''' </summary>
            <OperationContract(AsyncPattern:=True)>
            Function BeginOrderCarfaxTBC(ByVal request As OrderCarfaxTBC.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
            ''' <summary>
            ''' This completes OrderCarfaxTBC.
            ''' </summary>
            Function EndOrderCarfaxTBC(ByVal e As IAsyncResult) As OrderCarfaxTBC.Response

            ''' <summary>
            ''' This loads transmissions synchronously.
            ''' </summary>
            <OperationContract()>
            Function LoadCarfaxTransmissions(ByVal request As LoadCarfaxTransmissions.Request) As LoadCarfaxTransmissions.Response
#End Region

#Region " Red Mountain "
            ''' <summary>
            ''' The order, load and vehicle history processing in this group are each synchronous
            ''' only.
            ''' </summary>
            <OperationContract()>
            Function OrderRedMountain(ByVal request As OrderRedMountain.Request) As OrderRedMountain.Response

            ''' <summary>
            ''' This loads transmissions.
            ''' </summary>
            <OperationContract()>
            Function LoadRedMountainTransmissions(ByVal request As LoadRedMountainTransmissions.Request) As LoadRedMountainTransmissions.Response

            ''' <summary>
            ''' This processes vehicle history.
            ''' </summary>
            <OperationContract()>
            Function ProcessRedMountainVehicleHistory(ByVal request As ProcessRedMountainVehicleHistory.Request) As ProcessRedMountainVehicleHistory.Response
#End Region

#Region " Xactware "
        ''' <summary>
        ''' This imports an assignment.
        ''' </summary>
        <OperationContract()>
        Function XactwareImportAssignment(ByVal request As XactwareImportAssignment.Request) As XactwareImportAssignment.Response
        ''' <summary>
        ''' The asynchronous start of XactwareImportAssignment.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginXactwareImportAssignment(ByVal request As XactwareImportAssignment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes XactwareImportAssignment.
        ''' </summary>
        Function EndXactwareImportAssignment(ByVal e As IAsyncResult) As XactwareImportAssignment.Response

        ''' <summary>
        ''' The custom document, estimate and status exports are three synchronous operations, each
        ''' with its own types.
        ''' </summary>
        <OperationContract()>
        Function ProcessXactwareCustomDocumentExport(request As ProcessXactwareCustomDocumentExport.Request) As ProcessXactwareCustomDocumentExport.Response
        ''' <summary>
        ''' This processes an estimate export.
        ''' </summary>
        <OperationContract()>
        Function ProcessXactwareEstimateExport(request As ProcessXactwareEstimateExport.Request) As ProcessXactwareEstimateExport.Response
        ''' <summary>
        ''' This processes a status export.
        ''' </summary>
        <OperationContract()>
        Function ProcessXactwareStatusExport(request As ProcessXactwareStatusExport.Request) As ProcessXactwareStatusExport.Response

        ''' <summary>
        ''' This updates an adjuster.
        ''' </summary>
        <OperationContract()>
        Function XactwareAdjusterUpdate(ByVal request As XactwareAdjusterUpdate.Request) As XactwareAdjusterUpdate.Response
        ''' <summary>
        ''' The asynchronous start of XactwareAdjusterUpdate.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginXactwareAdjusterUpdate(ByVal request As XactwareAdjusterUpdate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes XactwareAdjusterUpdate.
        ''' </summary>
        Function EndXactwareAdjusterUpdate(ByVal e As IAsyncResult) As XactwareAdjusterUpdate.Response

        ''' <summary>
        ''' This cancels an assignment.
        ''' </summary>
        <OperationContract()>
        Function XactwareCancelAssignment(ByVal request As XactwareCancelAssignment.Request) As XactwareCancelAssignment.Response
        ''' <summary>
        ''' The asynchronous start of XactwareCancelAssignment.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginXactwareCancelAssignment(ByVal request As XactwareCancelAssignment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes XactwareCancelAssignment.
        ''' </summary>
        Function EndXactwareCancelAssignment(ByVal e As IAsyncResult) As XactwareCancelAssignment.Response

        ''' <summary>
        ''' This loads screen data.
        ''' </summary>
        <OperationContract()>
        Function XactwareScreenDataLoad(ByVal request As XactwareScreenDataLoad.Request) As XactwareScreenDataLoad.Response
        ''' <summary>
        ''' The asynchronous start of XactwareScreenDataLoad.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginXactwareScreenDataLoad(ByVal request As XactwareScreenDataLoad.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes XactwareScreenDataLoad.
        ''' </summary>
        Function EndXactwareScreenDataLoad(ByVal e As IAsyncResult) As XactwareScreenDataLoad.Response

        ''' <summary>
        ''' This saves an assignment.
        ''' </summary>
        <OperationContract()>
        Function XactwareSaveAssignment(ByVal request As XactwareSaveAssignment.Request) As XactwareSaveAssignment.Response
        ''' <summary>
        ''' The asynchronous start of XactwareSaveAssignment.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginXactwareSaveAssignment(ByVal request As XactwareSaveAssignment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes XactwareSaveAssignment.
        ''' </summary>
        Function EndXactwareSaveAssignment(ByVal e As IAsyncResult) As XactwareSaveAssignment.Response

        ''' <summary>
        ''' This saves claim detail. The matching load comes next.
        ''' </summary>
        <OperationContract()>
        Function XactwareSaveClaimDetail(ByVal request As XactwareSaveClaimDetail.Request) As XactwareSaveClaimDetail.Response
        ''' <summary>
        ''' The asynchronous start of XactwareSaveClaimDetail.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginXactwareSaveClaimDetail(ByVal request As XactwareSaveClaimDetail.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes XactwareSaveClaimDetail.
        ''' </summary>
        Function EndXactwareSaveClaimDetail(ByVal e As IAsyncResult) As XactwareSaveClaimDetail.Response

        ''' <summary>
        ''' This loads claim detail.
        ''' </summary>
        <OperationContract()>
        Function XactwareLoadClaimDetail(ByVal request As XactwareLoadClaimDetail.Request) As XactwareLoadClaimDetail.Response
        ''' <summary>
        ''' The asynchronous start of XactwareLoadClaimDetail.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginXactwareLoadClaimDetail(ByVal request As XactwareLoadClaimDetail.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes XactwareLoadClaimDetail.
        ''' </summary>
        Function EndXactwareLoadClaimDetail(ByVal e As IAsyncResult) As XactwareLoadClaimDetail.Response
#End Region

#Region " Co-Insurance Calculation "
            ''' <summary>
            ''' This calculates a co-insurance penalty. The inputs and the result travel in the
            ''' request and response messages.
            ''' </summary>
            <OperationContract()>
            Function CalculateCoInsurancePenalty(ByVal request As CalculateCoInsurancePenalty.Request) As CalculateCoInsurancePenalty.Response

            ''' <summary>
            ''' The asynchronous start of CalculateCoInsurancePenalty.
            ''' </summary>
            <OperationContract(AsyncPattern:=True)>
            Function BeginCalculateCoInsurancePenalty(ByVal request As CalculateCoInsurancePenalty.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
            ''' <summary>
            ''' This completes CalculateCoInsurancePenalty.
            ''' </summary>
            Function EndCalculateCoInsurancePenalty(ByVal e As IAsyncResult) As CalculateCoInsurancePenalty.Response
#End Region
            ''' <summary>
            ''' This generic customer interface uses types nested under CustomerInterface and is
            ''' synchronous only.
            ''' </summary>
            <OperationContract()>
            Function ExecuteGenericCustomerInterface(ByVal request As CustomerInterface.ExecuteGenericCustomerInterface.Request) As CustomerInterface.ExecuteGenericCustomerInterface.Response
            ''' <summary>
            ''' VerifyAddress must keep a name distinct from PitneyBowesVerifyAddress because
            ''' operation names must be unique within the contract.
            ''' </summary>
            <OperationContract()>
            Function VerifyAddress(ByVal request As VerifyAddress.Request) As VerifyAddress.Response

#Region " Preconfigured Reports "
        ''' <summary>
        ''' This orders preconfigured reports.
        ''' </summary>
        <OperationContract()>
        Function OrderPreconfiguredReports(ByVal request As OrderPreconfiguredReports.Request) As OrderPreconfiguredReports.Response

        ''' <summary>
        ''' The asynchronous start of OrderPreconfiguredReports.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginOrderPreconfiguredReports(ByVal request As OrderPreconfiguredReports.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes OrderPreconfiguredReports.
        ''' </summary>
        Function EndOrderPreconfiguredReports(ByVal e As IAsyncResult) As OrderPreconfiguredReports.Response
#End Region


#Region " PropertyRiskInfo "

        ''' <summary>
        ''' This is the order step of the property risk info group. The load and create-report-data
        ''' steps below are separate operations.
        ''' </summary>
        <OperationContract()>
        Function OrderPropertyRiskInfo(ByVal request As OrderPropertyRiskInfo.Request) As OrderPropertyRiskInfo.Response
        ''' <summary>
        ''' The asynchronous start of OrderPropertyRiskInfo.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginOrderPropertyRiskInfo(ByVal request As OrderPropertyRiskInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes OrderPropertyRiskInfo.
        ''' </summary>
        Function EndOrderPropertyRiskInfo(ByVal e As IAsyncResult) As OrderPropertyRiskInfo.Response

        ''' <summary>
        ''' This loads transmissions.
        ''' </summary>
        <OperationContract()>
        Function LoadPropertyRiskInfoTransmissions(ByVal request As LoadPropertyRiskInfoTransmissions.Request) As LoadPropertyRiskInfoTransmissions.Response
        ''' <summary>
        ''' The asynchronous start of LoadPropertyRiskInfoTransmissions.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPropertyRiskInfoTransmissions(ByVal request As LoadPropertyRiskInfoTransmissions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes LoadPropertyRiskInfoTransmissions.
        ''' </summary>
        Function EndLoadPropertyRiskInfoTransmissions(ByVal e As IAsyncResult) As LoadPropertyRiskInfoTransmissions.Response

        ''' <summary>
        ''' This creates report data.
        ''' </summary>
        <OperationContract()>
        Function CreatePropertyRiskInfoReportData(ByVal request As CreatePropertyRiskInfoReportData.Request) As CreatePropertyRiskInfoReportData.Response
        ''' <summary>
        ''' The asynchronous start of CreatePropertyRiskInfoReportData.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCreatePropertyRiskInfoReportData(ByVal request As CreatePropertyRiskInfoReportData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes CreatePropertyRiskInfoReportData.
        ''' </summary>
        Function EndCreatePropertyRiskInfoReportData(ByVal e As IAsyncResult) As CreatePropertyRiskInfoReportData.Response
#End Region

#Region " AutoDiscovery "

        ''' <summary>
        ''' This is the order step of the auto discovery group, which has five operations that each
        ''' have a Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function OrderAutoDiscovery(ByVal request As OrderAutoDiscovery.Request) As OrderAutoDiscovery.Response
        ''' <summary>
        ''' The asynchronous start of OrderAutoDiscovery.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginOrderAutoDiscovery(ByVal request As OrderAutoDiscovery.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes OrderAutoDiscovery.
        ''' </summary>
        Function EndOrderAutoDiscovery(ByVal e As IAsyncResult) As OrderAutoDiscovery.Response

        ''' <summary>
        ''' This loads transmissions.
        ''' </summary>
        <OperationContract()>
        Function LoadAutoDiscoveryTransmissions(ByVal request As LoadAutoDiscoveryTransmissions.Request) As LoadAutoDiscoveryTransmissions.Response
        ''' <summary>
        ''' The asynchronous start of LoadAutoDiscoveryTransmissions.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAutoDiscoveryTransmissions(ByVal request As LoadAutoDiscoveryTransmissions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes LoadAutoDiscoveryTransmissions.
        ''' </summary>
        Function EndLoadAutoDiscoveryTransmissions(ByVal e As IAsyncResult) As LoadAutoDiscoveryTransmissions.Response

        ''' <summary>
        ''' This saves transmissions.
        ''' </summary>
        <OperationContract()>
        Function SaveAutoDiscoveryTransmissions(ByVal request As SaveAutoDiscoveryTransmissions.Request) As SaveAutoDiscoveryTransmissions.Response
        ''' <summary>
        ''' The asynchronous start of SaveAutoDiscoveryTransmissions.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAutoDiscoveryTransmissions(ByVal request As SaveAutoDiscoveryTransmissions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes SaveAutoDiscoveryTransmissions.
        ''' </summary>
        Function EndSaveAutoDiscoveryTransmissions(ByVal e As IAsyncResult) As SaveAutoDiscoveryTransmissions.Response

        ''' <summary>
        ''' This loads screen data.
        ''' </summary>
        <OperationContract()>
        Function LoadAutoDiscoveryScreenData(ByVal request As LoadAutoDiscoveryScreenData.Request) As LoadAutoDiscoveryScreenData.Response
        ''' <summary>
        ''' The asynchronous start of LoadAutoDiscoveryScreenData.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAutoDiscoveryScreenData(ByVal request As LoadAutoDiscoveryScreenData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes LoadAutoDiscoveryScreenData.
        ''' </summary>
        Function EndLoadAutoDiscoveryScreenData(ByVal e As IAsyncResult) As LoadAutoDiscoveryScreenData.Response

        ''' <summary>
        ''' This imports auto discovery results.
        ''' </summary>
        <OperationContract()>
        Function ImportAutoDiscovery(ByVal request As ImportAutoDiscovery.Request) As ImportAutoDiscovery.Response
        ''' <summary>
        ''' The asynchronous start of ImportAutoDiscovery.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginImportAutoDiscovery(ByVal request As ImportAutoDiscovery.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes ImportAutoDiscovery.
        ''' </summary>
        Function EndImportAutoDiscovery(ByVal e As IAsyncResult) As ImportAutoDiscovery.Response

#End Region

#Region " AutoInfo "

        ''' <summary>
        ''' This is the order step of the auto info group. It follows the same order, load and
        ''' create-report-data layout as property risk info.
        ''' </summary>
        <OperationContract()>
        Function OrderAutoInfo(ByVal request As OrderAutoInfo.Request) As OrderAutoInfo.Response
        ''' <summary>
        ''' The asynchronous start of OrderAutoInfo.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginOrderAutoInfo(ByVal request As OrderAutoInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes OrderAutoInfo.
        ''' </summary>
        Function EndOrderAutoInfo(ByVal e As IAsyncResult) As OrderAutoInfo.Response

        ''' <summary>
        ''' This loads transmissions.
        ''' </summary>
        <OperationContract()>
        Function LoadAutoInfoTransmissions(ByVal request As LoadAutoInfoTransmissions.Request) As LoadAutoInfoTransmissions.Response
        ''' <summary>
        ''' The asynchronous start of LoadAutoInfoTransmissions.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAutoInfoTransmissions(ByVal request As LoadAutoInfoTransmissions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes LoadAutoInfoTransmissions.
        ''' </summary>
        Function EndLoadAutoInfoTransmissions(ByVal e As IAsyncResult) As LoadAutoInfoTransmissions.Response

        ''' <summary>
        ''' This creates report data.
        ''' </summary>
        <OperationContract()>
        Function CreateAutoInfoReportData(ByVal request As CreateAutoInfoReportData.Request) As CreateAutoInfoReportData.Response
        ''' <summary>
        ''' The asynchronous start of CreateAutoInfoReportData.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCreateAutoInfoReportData(ByVal request As CreateAutoInfoReportData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes CreateAutoInfoReportData.
        ''' </summary>
        Function EndCreateAutoInfoReportData(ByVal e As IAsyncResult) As CreateAutoInfoReportData.Response

#End Region

#Region "NSD"

        ''' <summary>
        ''' This is the last operation in the contract. It performs NSD verification and has an
        ''' asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function NSDVerification(ByVal request As NSDVerification.Request) As NSDVerification.Response
        ''' <summary>
        ''' The asynchronous start of NSDVerification.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginNSDVerification(ByVal request As NSDVerification.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This completes NSDVerification.
        ''' </summary>
        Function EndNSDVerification(ByVal e As IAsyncResult) As NSDVerification.Response

#End Region

    End Interface

End Namespace
