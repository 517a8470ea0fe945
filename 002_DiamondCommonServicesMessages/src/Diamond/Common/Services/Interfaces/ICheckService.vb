Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace Global.Diamond.Common.Services.Interfaces
    ''' <summary>
    ''' DataContractFormat makes every Request and Response type below go through the
    ''' DataContractSerializer. Each type must be serializable by it, and XmlSerializer attributes
    ''' on those types have no effect for this contract.
    ''' </summary>
    <DataContractFormat()>
    <ServiceContract()>
    Public Interface ICheckService
        Inherits IServiceBaseWithIDisposable

        ''' <summary>
        ''' The synchronous and asynchronous forms of BuildQueue describe one wire operation with
        ''' one message pair. Which form a client calls is its own choice and is not visible to the
        ''' service. A change to BuildQueue.Request or BuildQueue.Response therefore changes the
        ''' contract for both forms at once.
        ''' </summary>
        <OperationContract()>
        Function BuildQueue(ByVal request As Messages.CheckService.BuildQueue.Request) As Messages.CheckService.BuildQueue.Response

        ''' <summary>
        ''' AsyncPattern=True makes WCF strip the "Begin" prefix, so this method is the same
        ''' operation, BuildQueue, as the synchronous form above. The last two parameters must be an
        ''' AsyncCallback and an Object, and it must return IAsyncResult. Renaming it to anything
        ''' other than "Begin" plus the synchronous name splits it into a separate operation, and
        ''' that operation then needs its own End method. [object] is bracketed only because Object
        ''' is a Visual Basic keyword; whatever is passed in comes back as IAsyncResult.AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginBuildQueue(ByVal request As Messages.CheckService.BuildQueue.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndBuildQueue carries no OperationContract, and it must stay that way. WCF finds it by
        ''' name, as the partner of BeginBuildQueue, so the two form one asynchronous operation. It
        ''' must take only the IAsyncResult and return the same Response type as BuildQueue. Every
        ''' other End method below follows the same rule and must keep its name in step with its
        ''' Begin method.
        ''' </summary>
        Function EndBuildQueue(ByVal e As IAsyncResult) As Messages.CheckService.BuildQueue.Response

        ''' <summary>
        ''' ChangePayee sets no Name or Action, so its operation name and default Action both come
        ''' from the method name and the contract's default namespace. Renaming the method changes
        ''' what goes on the wire and breaks clients built against the old name.
        ''' </summary>
        <OperationContract()>
        Function ChangePayee(ByVal request As Messages.CheckService.ChangePayee.Request) As Messages.CheckService.ChangePayee.Response

        ''' <summary>
        ''' BeginChangePayee is the asynchronous form of ChangePayee, so it takes
        ''' ChangePayee.Request as it is. The callback and state parameters stay on the local side
        ''' and are never sent to the service.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginChangePayee(ByVal request As Messages.CheckService.ChangePayee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndChangePayee hands back the ChangePayee.Response. Under the asynchronous pattern, any
        ''' fault the operation raises is thrown from this call, not from BeginChangePayee.
        ''' </summary>
        Function EndChangePayee(ByVal e As IAsyncResult) As Messages.CheckService.ChangePayee.Response

        ''' <summary>
        ''' CheckJobName leaves IsOneWay at its default of False, so it is request-reply. A caller
        ''' that ignores the result still waits for a CheckJobName.Response to arrive.
        ''' </summary>
        <OperationContract()>
        Function CheckJobName(ByVal request As Messages.CheckService.CheckJobName.Request) As Messages.CheckService.CheckJobName.Response

        ''' <summary>
        ''' The callback passed to BeginCheckJobName runs when the call completes, possibly on a
        ''' different thread from the caller. Code that touches thread-bound objects, such as a user
        ''' interface, must switch back to that thread itself.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCheckJobName(ByVal request As Messages.CheckService.CheckJobName.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndCheckJobName is called once for each BeginCheckJobName, with exactly the IAsyncResult
        ''' that Begin returned. If the call has not finished yet, End blocks until it has.
        ''' </summary>
        Function EndCheckJobName(ByVal e As IAsyncResult) As Messages.CheckService.CheckJobName.Response

        ''' <summary>
        ''' ClearChecks, like every operation here, takes one Request object and returns one
        ''' Response object. New inputs or outputs go in as members of those types, not as extra
        ''' method parameters.
        ''' </summary>
        <OperationContract()>
        Function ClearChecks(ByVal request As Messages.CheckService.ClearChecks.Request) As Messages.CheckService.ClearChecks.Response

        ''' <summary>
        ''' Removing AsyncPattern:=True from BeginClearChecks would make WCF treat it as an
        ''' operation of its own, with the callback and state objects as message parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginClearChecks(ByVal request As Messages.CheckService.ClearChecks.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' The parameter name e is not part of the wire contract and can be renamed freely. Its
        ''' type must stay IAsyncResult for the pairing with BeginClearChecks to hold.
        ''' </summary>
        Function EndClearChecks(ByVal e As IAsyncResult) As Messages.CheckService.ClearChecks.Response

        ''' <summary>
        ''' CreateAgencyChecks uses its own CreateAgencyChecks message namespace. Its types are
        ''' distinct from the ones used by CreateMunicipalChecks and CreateManualMunicipalCheck
        ''' further down.
        ''' </summary>
        <OperationContract()>
        Function CreateAgencyChecks(ByVal request As Messages.CheckService.CreateAgencyChecks.Request) As Messages.CheckService.CreateAgencyChecks.Response

        ''' <summary>
        ''' The IAsyncResult returned by BeginCreateAgencyChecks stands for the call in progress.
        ''' The CreateAgencyChecks.Response can only be obtained by passing that object to
        ''' EndCreateAgencyChecks.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCreateAgencyChecks(ByVal request As Messages.CheckService.CreateAgencyChecks.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Instead of supplying a callback, a caller can poll IAsyncResult.IsCompleted or wait on
        ''' its AsyncWaitHandle, and then call EndCreateAgencyChecks.
        ''' </summary>
        Function EndCreateAgencyChecks(ByVal e As IAsyncResult) As Messages.CheckService.CreateAgencyChecks.Response

        ''' <summary>
        ''' The brackets only escape the identifier; the operation name seen by WCF is Delete. It
        ''' pairs with BeginDelete/EndDelete, and it stays distinct from DeleteJobs, DeletePayee,
        ''' DeleteJobTasks, DeleteMunicipalCheckPayee and DeleteCheckRule, which each have their own
        ''' messages.
        ''' </summary>
        <OperationContract()>
        Function [Delete](ByVal request As Messages.CheckService.Delete.Request) As Messages.CheckService.Delete.Response

        ''' <summary>
        ''' BeginDelete needs no brackets because the Begin prefix already makes it an ordinary
        ''' identifier. WCF still strips the prefix and maps it to the Delete operation.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDelete(ByVal request As Messages.CheckService.Delete.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndDelete returns Messages.CheckService.Delete.Response, the same type the bracketed
        ''' [Delete] returns, and none of the other Delete-prefixed response types.
        ''' </summary>
        Function EndDelete(ByVal e As IAsyncResult) As Messages.CheckService.Delete.Response

        ''' <summary>
        ''' DeleteJobs merely starts with Delete. WCF matches operations on the full name, so it
        ''' never merges with [Delete] or with DeleteJobTasks.
        ''' </summary>
        <OperationContract()>
        Function DeleteJobs(ByVal request As Messages.CheckService.DeleteJobs.Request) As Messages.CheckService.DeleteJobs.Response

        ''' <summary>
        ''' BeginDeleteJobs pairs only with EndDeleteJobs. An IAsyncResult from BeginDelete or
        ''' BeginDeleteJobTasks cannot be completed through it.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteJobs(ByVal request As Messages.CheckService.DeleteJobs.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndDeleteJobs is where the result of a DeleteJobs call surfaces: either the
        ''' DeleteJobs.Response or the exception the call ended with.
        ''' </summary>
        Function EndDeleteJobs(ByVal e As IAsyncResult) As Messages.CheckService.DeleteJobs.Response

        ''' <summary>
        ''' DeleteJobTasks carries its own message pair, separate from DeleteJobs, so the two
        ''' requests can differ in shape.
        ''' </summary>
        <OperationContract()>
        Function DeleteJobTasks(ByVal request As Messages.CheckService.DeleteJobTasks.Request) As Messages.CheckService.DeleteJobTasks.Response

        ''' <summary>
        ''' The state object given to BeginDeleteJobTasks is not serialized. It only rides along on
        ''' the IAsyncResult so the callback can recover its context.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteJobTasks(ByVal request As Messages.CheckService.DeleteJobTasks.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Calling EndDeleteJobTasks before the reply has arrived blocks the calling thread until
        ''' the DeleteJobTasks call finishes.
        ''' </summary>
        Function EndDeleteJobTasks(ByVal e As IAsyncResult) As Messages.CheckService.DeleteJobTasks.Response

        ''' <summary>
        ''' DeletePayee is an operation separate from DeleteMunicipalCheckPayee, each with its own
        ''' messages, even though both names refer to a payee.
        ''' </summary>
        <OperationContract()>
        Function DeletePayee(ByVal request As Messages.CheckService.DeletePayee.Request) As Messages.CheckService.DeletePayee.Response

        ''' <summary>
        ''' BeginDeletePayee accepts Nothing as the callback. The caller must then finish the call
        ''' itself by calling EndDeletePayee.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeletePayee(ByVal request As Messages.CheckService.DeletePayee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Every BeginDeletePayee needs exactly one matching EndDeletePayee with the same
        ''' IAsyncResult, including when the caller no longer wants the response.
        ''' </summary>
        Function EndDeletePayee(ByVal e As IAsyncResult) As Messages.CheckService.DeletePayee.Response

        ''' <summary>
        ''' Six operations use export-related names: ExportCheckData, GetAllCheckExport,
        ''' GetExportFile, PositivePayExport, ExportVoidCheckDataXML and EscheatExport. Each has its
        ''' own message types, and none shares a Request or Response with another.
        ''' </summary>
        <OperationContract()>
        Function ExportCheckData(ByVal request As Messages.CheckService.ExportCheckData.Request) As Messages.CheckService.ExportCheckData.Response

        ''' <summary>
        ''' A service that implements BeginExportCheckData itself must complete the IAsyncResult and
        ''' invoke the callback WCF supplies. Otherwise WCF never calls EndExportCheckData and the
        ''' client waits until its timeout.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginExportCheckData(ByVal request As Messages.CheckService.ExportCheckData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' On the service side, whatever EndExportCheckData returns is serialized as the reply to
        ''' the ExportCheckData request.
        ''' </summary>
        Function EndExportCheckData(ByVal e As IAsyncResult) As Messages.CheckService.ExportCheckData.Response

        ''' <summary>
        ''' No operation in this contract declares a FaultContract. GenerateChecks therefore has no
        ''' typed fault detail that clients can learn about from the contract.
        ''' </summary>
        <OperationContract()>
        Function GenerateChecks(ByVal request As Messages.CheckService.GenerateChecks.Request) As Messages.CheckService.GenerateChecks.Response

        ''' <summary>
        ''' The request passed to BeginGenerateChecks is the same GenerateChecks.Request type the
        ''' synchronous form takes. Only the trailing callback and state differ.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGenerateChecks(ByVal request As Messages.CheckService.GenerateChecks.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndGenerateChecks rethrows any communication error or fault from the GenerateChecks
        ''' call, so callbacks should wrap it in their own error handling.
        ''' </summary>
        Function EndGenerateChecks(ByVal e As IAsyncResult) As Messages.CheckService.GenerateChecks.Response

        ''' <summary>
        ''' GetAllCheckExport and GetExportFile are unrelated operations in this contract. Each is
        ''' reached only through its own name and its own message types.
        ''' </summary>
        <OperationContract()>
        Function GetAllCheckExport(ByVal request As Messages.CheckService.GetAllCheckExport.Request) As Messages.CheckService.GetAllCheckExport.Response

        ''' <summary>
        ''' BeginGetAllCheckExport shares no state with other Begin calls. Several can be
        ''' outstanding at once, each tracked by its own IAsyncResult.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetAllCheckExport(ByVal request As Messages.CheckService.GetAllCheckExport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' The order of methods in this interface has no effect on pairing. EndGetAllCheckExport
        ''' finds BeginGetAllCheckExport purely by name.
        ''' </summary>
        Function EndGetAllCheckExport(ByVal e As IAsyncResult) As Messages.CheckService.GetAllCheckExport.Response

        ''' <summary>
        ''' GetCheckRemark and SaveCheckRemark are two separate operations with separate Request and
        ''' Response types. Nothing in the contract ties the shape of one to the other.
        ''' </summary>
        <OperationContract()>
        Function GetCheckRemark(ByVal request As Messages.CheckService.GetCheckRemark.Request) As Messages.CheckService.GetCheckRemark.Response

        ''' <summary>
        ''' BeginGetCheckRemark passes its state object back unchanged as AsyncState on the
        ''' IAsyncResult it returns.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetCheckRemark(ByVal request As Messages.CheckService.GetCheckRemark.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndGetCheckRemark is the only place a GetCheckRemark.Response is produced for an
        ''' asynchronous caller.
        ''' </summary>
        Function EndGetCheckRemark(ByVal e As IAsyncResult) As Messages.CheckService.GetCheckRemark.Response

        ''' <summary>
        ''' GetExportFile returns a GetExportFile.Response that goes through the
        ''' DataContractSerializer like every other reply. Large payloads are bounded by the
        ''' binding's message size limits, not by anything in this contract.
        ''' </summary>
        <OperationContract()>
        Function GetExportFile(ByVal request As Messages.CheckService.GetExportFile.Request) As Messages.CheckService.GetExportFile.Response

        ''' <summary>
        ''' BeginGetExportFile uses the same Action as GetExportFile, so a service-side message
        ''' inspector cannot tell the two forms apart.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetExportFile(ByVal request As Messages.CheckService.GetExportFile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndGetExportFile must see the IAsyncResult from BeginGetExportFile and not one from any
        ''' other Begin method.
        ''' </summary>
        Function EndGetExportFile(ByVal e As IAsyncResult) As Messages.CheckService.GetExportFile.Response

        ''' <summary>
        ''' GetMailToInformation pairs, by name only, with the mail-to save operation further down.
        ''' The contract links them only through their similar names, not through shared types.
        ''' </summary>
        <OperationContract()>
        Function GetMailToInformation(ByVal request As Messages.CheckService.GetMailToInformation.Request) As Messages.CheckService.GetMailToInformation.Response

        ''' <summary>
        ''' When the client completes BeginGetMailToInformation, its callback receives the
        ''' IAsyncResult and should call EndGetMailToInformation from there.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetMailToInformation(ByVal request As Messages.CheckService.GetMailToInformation.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' If GetMailToInformation fails, the exception appears when EndGetMailToInformation is
        ''' called, not when the callback fires.
        ''' </summary>
        Function EndGetMailToInformation(ByVal e As IAsyncResult) As Messages.CheckService.GetMailToInformation.Response

        ''' <summary>
        ''' GetNextCheckNumber is request-reply, so any number it produces can reach the client only
        ''' in GetNextCheckNumber.Response.
        ''' </summary>
        <OperationContract()>
        Function GetNextCheckNumber(ByVal request As Messages.CheckService.GetNextCheckNumber.Request) As Messages.CheckService.GetNextCheckNumber.Response

        ''' <summary>
        ''' BeginGetNextCheckNumber sends the same GetNextCheckNumber.Request message as the
        ''' synchronous form.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetNextCheckNumber(ByVal request As Messages.CheckService.GetNextCheckNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Deleting both BeginGetNextCheckNumber and EndGetNextCheckNumber would leave the wire
        ''' contract unchanged, because the synchronous GetNextCheckNumber still defines the same
        ''' operation.
        ''' </summary>
        Function EndGetNextCheckNumber(ByVal e As IAsyncResult) As Messages.CheckService.GetNextCheckNumber.Response

        ''' <summary>
        ''' ImportCheckDataXML and ImportPositivePayCheckDataXML are separate operations with
        ''' separate message types. The shared "ImportCheckDataXML" suffix does not make them a
        ''' Begin/End pair, because WCF pairs methods only on an exact "Begin"/"End" prefix over the
        ''' same name.
        ''' </summary>
        <OperationContract()>
        Function ImportCheckDataXML(ByVal request As Messages.CheckService.ImportCheckDataXML.Request) As Messages.CheckService.ImportCheckDataXML.Response

        ''' <summary>
        ''' BeginImportCheckDataXML belongs to ImportCheckDataXML alone, because its name minus the
        ''' Begin prefix matches that operation exactly.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginImportCheckDataXML(ByVal request As Messages.CheckService.ImportCheckDataXML.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndImportCheckDataXML returns ImportCheckDataXML.Response and can only finish calls
        ''' begun by BeginImportCheckDataXML.
        ''' </summary>
        Function EndImportCheckDataXML(ByVal e As IAsyncResult) As Messages.CheckService.ImportCheckDataXML.Response

        ''' <summary>
        ''' ImportPositivePayCheckDataXML has its own Action, derived from its full method name, so
        ''' messages for it never reach ImportCheckDataXML.
        ''' </summary>
        <OperationContract()>
        Function ImportPositivePayCheckDataXML(ByVal request As Messages.CheckService.ImportPositivePayCheckDataXML.Request) As Messages.CheckService.ImportPositivePayCheckDataXML.Response

        ''' <summary>
        ''' BeginImportPositivePayCheckDataXML stripped of Begin gives
        ''' ImportPositivePayCheckDataXML, which is how WCF attaches it to that operation.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginImportPositivePayCheckDataXML(ByVal request As Messages.CheckService.ImportPositivePayCheckDataXML.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndImportPositivePayCheckDataXML must keep exactly this name, with End followed by the
        ''' full operation name, to remain paired.
        ''' </summary>
        Function EndImportPositivePayCheckDataXML(ByVal e As IAsyncResult) As Messages.CheckService.ImportPositivePayCheckDataXML.Response

        ''' <summary>
        ''' Issue is an ordinary identifier here and needs no brackets. Its operation name and
        ''' Action come from the method name as written.
        ''' </summary>
        <OperationContract()>
        Function Issue(ByVal request As Messages.CheckService.Issue.Request) As Messages.CheckService.Issue.Response

        ''' <summary>
        ''' BeginIssue adds only the callback and state after the Issue.Request; neither of them
        ''' affects the message the service receives.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginIssue(ByVal request As Messages.CheckService.Issue.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndIssue blocks until the Issue reply is in if it is called early, and it rethrows any
        ''' failure of the call.
        ''' </summary>
        Function EndIssue(ByVal e As IAsyncResult) As Messages.CheckService.Issue.Response

        ''' <summary>
        ''' This operation has only a synchronous form; there is no
        ''' BeginLoadAccountChecksByTypeAndStatus/EndLoadAccountChecksByTypeAndStatus pair. To add
        ''' one, both methods must be added together and use these same Request and Response types,
        ''' or the pairing fails when the contract is loaded.
        ''' </summary>
        <OperationContract()>
        Function LoadAccountChecksByTypeAndStatus(ByVal request As Messages.CheckService.LoadAccountChecksByTypeAndStatus.Request) As Messages.CheckService.LoadAccountChecksByTypeAndStatus.Response

        ''' <summary>
        ''' LoadAccountsChecks differs from LoadAccountChecksByTypeAndStatus in name and messages.
        ''' Unlike that operation, it also has an asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadAccountsChecks(ByVal request As Messages.CheckService.LoadAccountsChecks.Request) As Messages.CheckService.LoadAccountsChecks.Response

        ''' <summary>
        ''' BeginLoadAccountsChecks maps to LoadAccountsChecks, with the plural Accounts, so it must
        ''' not be renamed to match the singular form above.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAccountsChecks(ByVal request As Messages.CheckService.LoadAccountsChecks.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndLoadAccountsChecks returns LoadAccountsChecks.Response. The response type of
        ''' LoadAccountChecksByTypeAndStatus is never involved here.
        ''' </summary>
        Function EndLoadAccountsChecks(ByVal e As IAsyncResult) As Messages.CheckService.LoadAccountsChecks.Response

        ''' <summary>
        ''' LoadAccountsShape is a distinct operation from LoadAccountsShapeAgencyUser, even though
        ''' one name begins with the other.
        ''' </summary>
        <OperationContract()>
        Function LoadAccountsShape(ByVal request As Messages.CheckService.LoadAccountsShape.Request) As Messages.CheckService.LoadAccountsShape.Response

        ''' <summary>
        ''' BeginLoadAccountsShape strips to LoadAccountsShape exactly, so it never pairs with the
        ''' AgencyUser variant.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAccountsShape(ByVal request As Messages.CheckService.LoadAccountsShape.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndLoadAccountsShape returns only LoadAccountsShape.Response, which keeps the two
        ''' similarly named operations apart.
        ''' </summary>
        Function EndLoadAccountsShape(ByVal e As IAsyncResult) As Messages.CheckService.LoadAccountsShape.Response

        ''' <summary>
        ''' LoadAccountsShapeAgencyUser has its own message namespace, so a change to
        ''' LoadAccountsShape types does not alter this operation's messages.
        ''' </summary>
        <OperationContract()>
        Function LoadAccountsShapeAgencyUser(ByVal request As Messages.CheckService.LoadAccountsShapeAgencyUser.Request) As Messages.CheckService.LoadAccountsShapeAgencyUser.Response

        ''' <summary>
        ''' BeginLoadAccountsShapeAgencyUser pairs by its full name with
        ''' LoadAccountsShapeAgencyUser.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAccountsShapeAgencyUser(ByVal request As Messages.CheckService.LoadAccountsShapeAgencyUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndLoadAccountsShapeAgencyUser finishes only calls begun by
        ''' BeginLoadAccountsShapeAgencyUser.
        ''' </summary>
        Function EndLoadAccountsShapeAgencyUser(ByVal e As IAsyncResult) As Messages.CheckService.LoadAccountsShapeAgencyUser.Response

        ''' <summary>
        ''' LoadChecks, LoadChecksForJob, LoadSpecificCheck and LoadAccountsChecks are separate
        ''' operations, each with its own Request and Response types.
        ''' </summary>
        <OperationContract()>
        Function LoadChecks(ByVal request As Messages.CheckService.LoadChecks.Request) As Messages.CheckService.LoadChecks.Response

        ''' <summary>
        ''' The callback given to BeginLoadChecks may fire before BeginLoadChecks has even returned,
        ''' if the call completes synchronously. IAsyncResult.CompletedSynchronously reports when
        ''' that happened.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadChecks(ByVal request As Messages.CheckService.LoadChecks.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndLoadChecks returns LoadChecks.Response once per call. Calling it a second time with
        ''' the same IAsyncResult is outside the pattern.
        ''' </summary>
        Function EndLoadChecks(ByVal e As IAsyncResult) As Messages.CheckService.LoadChecks.Response

        ''' <summary>
        ''' LoadChecksForJob is a separate operation, not an overload of LoadChecks, since WCF
        ''' operation names in one contract must be unique.
        ''' </summary>
        <OperationContract()>
        Function LoadChecksForJob(ByVal request As Messages.CheckService.LoadChecksForJob.Request) As Messages.CheckService.LoadChecksForJob.Response

        ''' <summary>
        ''' BeginLoadChecksForJob keeps the LoadChecksForJob.Request type so that it stays the same
        ''' operation as the synchronous form.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadChecksForJob(ByVal request As Messages.CheckService.LoadChecksForJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndLoadChecksForJob is where a fault from LoadChecksForJob reaches an asynchronous
        ''' caller.
        ''' </summary>
        Function EndLoadChecksForJob(ByVal e As IAsyncResult) As Messages.CheckService.LoadChecksForJob.Response

        ''' <summary>
        ''' LoadCompany exchanges only LoadCompany.Request and LoadCompany.Response. Anything else
        ''' the caller needs has to be carried inside those types.
        ''' </summary>
        <OperationContract()>
        Function LoadCompany(ByVal request As Messages.CheckService.LoadCompany.Request) As Messages.CheckService.LoadCompany.Response

        ''' <summary>
        ''' BeginLoadCompany shares the LoadCompany Action with the synchronous method.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCompany(ByVal request As Messages.CheckService.LoadCompany.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndLoadCompany gives the caller the LoadCompany.Response, or rethrows the error the call
        ''' ended with.
        ''' </summary>
        Function EndLoadCompany(ByVal e As IAsyncResult) As Messages.CheckService.LoadCompany.Response

        ''' <summary>
        ''' LoadCSL and SaveCSL are separate operations, each with its own message pair.
        ''' </summary>
        <OperationContract()>
        Function LoadCSL(ByVal request As Messages.CheckService.LoadCSL.Request) As Messages.CheckService.LoadCSL.Response

        ''' <summary>
        ''' BeginLoadCSL is the asynchronous entry to LoadCSL and adds nothing to the message.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCSL(ByVal request As Messages.CheckService.LoadCSL.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndLoadCSL completes the call begun by BeginLoadCSL, blocking if the reply has not yet
        ''' arrived.
        ''' </summary>
        Function EndLoadCSL(ByVal e As IAsyncResult) As Messages.CheckService.LoadCSL.Response

        ''' <summary>
        ''' LoadJobs is distinct from DeleteJobs and from LoadJobTasks, and each of those has its
        ''' own messages.
        ''' </summary>
        <OperationContract()>
        Function LoadJobs(ByVal request As Messages.CheckService.LoadJobs.Request) As Messages.CheckService.LoadJobs.Response

        ''' <summary>
        ''' BeginLoadJobs uses the state object only to hand context to the callback.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadJobs(ByVal request As Messages.CheckService.LoadJobs.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndLoadJobs returns LoadJobs.Response for the IAsyncResult that BeginLoadJobs produced.
        ''' </summary>
        Function EndLoadJobs(ByVal e As IAsyncResult) As Messages.CheckService.LoadJobs.Response

        ''' <summary>
        ''' LoadJobTasks and DeleteJobTasks are separate operations with separate Request and
        ''' Response types.
        ''' </summary>
        <OperationContract()>
        Function LoadJobTasks(ByVal request As Messages.CheckService.LoadJobTasks.Request) As Messages.CheckService.LoadJobTasks.Response

        ''' <summary>
        ''' BeginLoadJobTasks and LoadJobTasks send the same LoadJobTasks.Request message.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadJobTasks(ByVal request As Messages.CheckService.LoadJobTasks.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndLoadJobTasks must be called even after a failure, because the failure itself is
        ''' reported by this call.
        ''' </summary>
        Function EndLoadJobTasks(ByVal e As IAsyncResult) As Messages.CheckService.LoadJobTasks.Response

        ''' <summary>
        ''' LoadPayeeInfo is a separate operation from the payee save, change and delete operations,
        ''' and it uses its own messages.
        ''' </summary>
        <OperationContract()>
        Function LoadPayeeInfo(ByVal request As Messages.CheckService.LoadPayeeInfo.Request) As Messages.CheckService.LoadPayeeInfo.Response

        ''' <summary>
        ''' BeginLoadPayeeInfo may be called with Nothing as the callback if the caller then waits
        ''' on AsyncWaitHandle.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPayeeInfo(ByVal request As Messages.CheckService.LoadPayeeInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndLoadPayeeInfo delivers LoadPayeeInfo.Response once the wait or the callback shows the
        ''' call has completed.
        ''' </summary>
        Function EndLoadPayeeInfo(ByVal e As IAsyncResult) As Messages.CheckService.LoadPayeeInfo.Response

        ''' <summary>
        ''' LoadProcessingSteps and SaveProcessingSteps use separate message types, so nothing in
        ''' the contract forces their shapes to agree.
        ''' </summary>
        <OperationContract()>
        Function LoadProcessingSteps(ByVal request As Messages.CheckService.LoadProcessingSteps.Request) As Messages.CheckService.LoadProcessingSteps.Response

        ''' <summary>
        ''' BeginLoadProcessingSteps maps to LoadProcessingSteps by stripping the Begin prefix.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadProcessingSteps(ByVal request As Messages.CheckService.LoadProcessingSteps.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndLoadProcessingSteps returns LoadProcessingSteps.Response and rethrows any failure of
        ''' the call.
        ''' </summary>
        Function EndLoadProcessingSteps(ByVal e As IAsyncResult) As Messages.CheckService.LoadProcessingSteps.Response

        ''' <summary>
        ''' LoadSpecificCheck has its own Request and Response types, distinct from LoadChecks.
        ''' </summary>
        <OperationContract()>
        Function LoadSpecificCheck(ByVal request As Messages.CheckService.LoadSpecificCheck.Request) As Messages.CheckService.LoadSpecificCheck.Response

        ''' <summary>
        ''' BeginLoadSpecificCheck sends the LoadSpecificCheck.Request exactly as the synchronous
        ''' form does.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSpecificCheck(ByVal request As Messages.CheckService.LoadSpecificCheck.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndLoadSpecificCheck completes only calls started by BeginLoadSpecificCheck.
        ''' </summary>
        Function EndLoadSpecificCheck(ByVal e As IAsyncResult) As Messages.CheckService.LoadSpecificCheck.Response

        ''' <summary>
        ''' LoadSuspenseAccount has its own message pair. The contract does not relate it to SaveSA.
        ''' </summary>
        <OperationContract()>
        Function LoadSuspenseAccount(ByVal request As Messages.CheckService.LoadSuspenseAccount.Request) As Messages.CheckService.LoadSuspenseAccount.Response

        ''' <summary>
        ''' BeginLoadSuspenseAccount keeps the request type of LoadSuspenseAccount, which keeps the
        ''' two forms one operation.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSuspenseAccount(ByVal request As Messages.CheckService.LoadSuspenseAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndLoadSuspenseAccount is the single completion point for an asynchronous
        ''' LoadSuspenseAccount call.
        ''' </summary>
        Function EndLoadSuspenseAccount(ByVal e As IAsyncResult) As Messages.CheckService.LoadSuspenseAccount.Response

        ''' <summary>
        ''' The message namespace is written LoadVoidCheckitems, with a lower-case "i". Visual Basic
        ''' identifiers are case-insensitive, so this resolves to the same types the operation name
        ''' suggests. The operation name itself comes from the method, LoadVoidCheckItems, not from
        ''' the namespace.
        ''' </summary>
        <OperationContract()>
        Function LoadVoidCheckItems(ByVal request As Messages.CheckService.LoadVoidCheckitems.Request) As Messages.CheckService.LoadVoidCheckitems.Response

        ''' <summary>
        ''' BeginLoadVoidCheckItems, with a capital I, strips to the method name LoadVoidCheckItems.
        ''' WCF compares these method names, not the message namespace.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadVoidCheckItems(ByVal request As Messages.CheckService.LoadVoidCheckitems.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndLoadVoidCheckItems returns the same LoadVoidCheckitems.Response type as the
        ''' synchronous method, written with the same lower-case spelling.
        ''' </summary>
        Function EndLoadVoidCheckItems(ByVal e As IAsyncResult) As Messages.CheckService.LoadVoidCheckitems.Response

        ''' <summary>
        ''' LookupPayTo and LookupPolicyPayTo are two operations with separate messages. The shared
        ''' PayTo ending does not link them.
        ''' </summary>
        <OperationContract()>
        Function LookupPayTo(ByVal request As Messages.CheckService.LookupPayTo.Request) As Messages.CheckService.LookupPayTo.Response

        ''' <summary>
        ''' BeginLookupPayTo pairs with LookupPayTo only, since WCF pairs on the exact name.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLookupPayTo(ByVal request As Messages.CheckService.LookupPayTo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndLookupPayTo returns LookupPayTo.Response for calls begun by BeginLookupPayTo.
        ''' </summary>
        Function EndLookupPayTo(ByVal e As IAsyncResult) As Messages.CheckService.LookupPayTo.Response

        ''' <summary>
        ''' LookupPolicyPayTo has its own Action, derived from its full method name.
        ''' </summary>
        <OperationContract()>
        Function LookupPolicyPayTo(ByVal request As Messages.CheckService.LookupPolicyPayTo.Request) As Messages.CheckService.LookupPolicyPayTo.Response

        ''' <summary>
        ''' BeginLookupPolicyPayTo keeps LookupPolicyPayTo.Request so that it stays paired with the
        ''' synchronous form.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLookupPolicyPayTo(ByVal request As Messages.CheckService.LookupPolicyPayTo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndLookupPolicyPayTo surfaces the response or the failure of the LookupPolicyPayTo call.
        ''' </summary>
        Function EndLookupPolicyPayTo(ByVal e As IAsyncResult) As Messages.CheckService.LookupPolicyPayTo.Response

        ''' <summary>
        ''' Modify takes a Modify.Request and returns a Modify.Response. Renaming the method changes
        ''' its Action and breaks existing clients.
        ''' </summary>
        <OperationContract()>
        Function Modify(ByVal request As Messages.CheckService.Modify.Request) As Messages.CheckService.Modify.Response

        ''' <summary>
        ''' BeginModify adds only the local callback and state to the same Modify.Request.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginModify(ByVal request As Messages.CheckService.Modify.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndModify blocks until the Modify reply arrives if it is called early.
        ''' </summary>
        Function EndModify(ByVal e As IAsyncResult) As Messages.CheckService.Modify.Response

        ''' <summary>
        ''' PositivePayExport is separate from ImportPositivePayCheckDataXML, and each has its own
        ''' messages.
        ''' </summary>
        <OperationContract()>
        Function PositivePayExport(ByVal request As Messages.CheckService.PositivePayExport.Request) As Messages.CheckService.PositivePayExport.Response

        ''' <summary>
        ''' A service-side BeginPositivePayExport must signal completion through the callback it is
        ''' given, or the reply is never sent.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginPositivePayExport(ByVal request As Messages.CheckService.PositivePayExport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndPositivePayExport's return value becomes the PositivePayExport reply on the service
        ''' side.
        ''' </summary>
        Function EndPositivePayExport(ByVal e As IAsyncResult) As Messages.CheckService.PositivePayExport.Response

        ''' <summary>
        ''' PostChecks is request-reply, so the caller always waits for a PostChecks.Response or an
        ''' error.
        ''' </summary>
        <OperationContract()>
        Function PostChecks(ByVal request As Messages.CheckService.PostChecks.Request) As Messages.CheckService.PostChecks.Response

        ''' <summary>
        ''' BeginPostChecks shares the PostChecks Action with the synchronous method.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginPostChecks(ByVal request As Messages.CheckService.PostChecks.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndPostChecks rethrows any failure of the PostChecks call.
        ''' </summary>
        Function EndPostChecks(ByVal e As IAsyncResult) As Messages.CheckService.PostChecks.Response

        ''' <summary>
        ''' PrintChecks has its own message pair, separate from the other check operations.
        ''' </summary>
        <OperationContract()>
        Function PrintChecks(ByVal request As Messages.CheckService.PrintChecks.Request) As Messages.CheckService.PrintChecks.Response

        ''' <summary>
        ''' BeginPrintChecks returns an IAsyncResult that the caller must later pass to
        ''' EndPrintChecks.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginPrintChecks(ByVal request As Messages.CheckService.PrintChecks.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndPrintChecks is called once for each BeginPrintChecks.
        ''' </summary>
        Function EndPrintChecks(ByVal e As IAsyncResult) As Messages.CheckService.PrintChecks.Response

        ''' <summary>
        ''' RemoveChecks and ClearChecks are separate operations with separate Request and Response
        ''' types.
        ''' </summary>
        <OperationContract()>
        Function RemoveChecks(ByVal request As Messages.CheckService.RemoveChecks.Request) As Messages.CheckService.RemoveChecks.Response

        ''' <summary>
        ''' BeginRemoveChecks maps to RemoveChecks by its exact name.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginRemoveChecks(ByVal request As Messages.CheckService.RemoveChecks.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndRemoveChecks returns RemoveChecks.Response or rethrows the call's failure.
        ''' </summary>
        Function EndRemoveChecks(ByVal e As IAsyncResult) As Messages.CheckService.RemoveChecks.Response

        ''' <summary>
        ''' RenumberChecks has its own messages and does not share types with GetNextCheckNumber.
        ''' </summary>
        <OperationContract()>
        Function RenumberChecks(ByVal request As Messages.CheckService.RenumberChecks.Request) As Messages.CheckService.RenumberChecks.Response

        ''' <summary>
        ''' BeginRenumberChecks sends the same RenumberChecks.Request as the synchronous form.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginRenumberChecks(ByVal request As Messages.CheckService.RenumberChecks.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndRenumberChecks blocks until the RenumberChecks reply is in if it is called before
        ''' completion.
        ''' </summary>
        Function EndRenumberChecks(ByVal e As IAsyncResult) As Messages.CheckService.RenumberChecks.Response

        ''' <summary>
        ''' SaveCheckChanges is distinct from Modify and UpdateCheckStatus, and each of them has its
        ''' own messages.
        ''' </summary>
        <OperationContract()>
        Function SaveCheckChanges(ByVal request As Messages.CheckService.SaveCheckChanges.Request) As Messages.CheckService.SaveCheckChanges.Response

        ''' <summary>
        ''' BeginSaveCheckChanges keeps SaveCheckChanges.Request as its first parameter so that it
        ''' stays paired.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveCheckChanges(ByVal request As Messages.CheckService.SaveCheckChanges.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndSaveCheckChanges completes only SaveCheckChanges calls.
        ''' </summary>
        Function EndSaveCheckChanges(ByVal e As IAsyncResult) As Messages.CheckService.SaveCheckChanges.Response

        ''' <summary>
        ''' SaveCheckRemark has its own Request and Response, separate from GetCheckRemark.
        ''' </summary>
        <OperationContract()>
        Function SaveCheckRemark(ByVal request As Messages.CheckService.SaveCheckRemark.Request) As Messages.CheckService.SaveCheckRemark.Response

        ''' <summary>
        ''' BeginSaveCheckRemark passes its state object through to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveCheckRemark(ByVal request As Messages.CheckService.SaveCheckRemark.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndSaveCheckRemark rethrows any fault from the SaveCheckRemark call.
        ''' </summary>
        Function EndSaveCheckRemark(ByVal e As IAsyncResult) As Messages.CheckService.SaveCheckRemark.Response

        ''' <summary>
        ''' SaveCSL uses its own message pair, separate from LoadCSL.
        ''' </summary>
        <OperationContract()>
        Function SaveCSL(ByVal request As Messages.CheckService.SaveCSL.Request) As Messages.CheckService.SaveCSL.Response

        ''' <summary>
        ''' BeginSaveCSL maps to SaveCSL once the Begin prefix is stripped.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveCSL(ByVal request As Messages.CheckService.SaveCSL.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndSaveCSL returns SaveCSL.Response for the matching BeginSaveCSL.
        ''' </summary>
        Function EndSaveCSL(ByVal e As IAsyncResult) As Messages.CheckService.SaveCSL.Response

        ''' <summary>
        ''' SaveMailToNameAddress has its own messages and does not share types with
        ''' GetMailToInformation.
        ''' </summary>
        <OperationContract()>
        Function SaveMailToNameAddress(ByVal request As Messages.CheckService.SaveMailToNameAddress.Request) As Messages.CheckService.SaveMailToNameAddress.Response

        ''' <summary>
        ''' BeginSaveMailToNameAddress must keep exactly this name to stay tied to
        ''' SaveMailToNameAddress.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveMailToNameAddress(ByVal request As Messages.CheckService.SaveMailToNameAddress.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndSaveMailToNameAddress completes only calls begun by BeginSaveMailToNameAddress.
        ''' </summary>
        Function EndSaveMailToNameAddress(ByVal e As IAsyncResult) As Messages.CheckService.SaveMailToNameAddress.Response

        ''' <summary>
        ''' SavePayee, ChangePayee and DeletePayee are three operations, each with separate
        ''' messages.
        ''' </summary>
        <OperationContract()>
        Function SavePayee(ByVal request As Messages.CheckService.SavePayee.Request) As Messages.CheckService.SavePayee.Response

        ''' <summary>
        ''' BeginSavePayee adds only local callback and state parameters to SavePayee.Request.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSavePayee(ByVal request As Messages.CheckService.SavePayee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndSavePayee rethrows any failure of the SavePayee call.
        ''' </summary>
        Function EndSavePayee(ByVal e As IAsyncResult) As Messages.CheckService.SavePayee.Response

        ''' <summary>
        ''' SaveProcessingSteps uses its own messages, separate from LoadProcessingSteps.
        ''' </summary>
        <OperationContract()>
        Function SaveProcessingSteps(ByVal request As Messages.CheckService.SaveProcessingSteps.Request) As Messages.CheckService.SaveProcessingSteps.Response

        ''' <summary>
        ''' BeginSaveProcessingSteps shares the SaveProcessingSteps Action with the synchronous
        ''' method.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveProcessingSteps(ByVal request As Messages.CheckService.SaveProcessingSteps.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndSaveProcessingSteps returns SaveProcessingSteps.Response once the call has completed.
        ''' </summary>
        Function EndSaveProcessingSteps(ByVal e As IAsyncResult) As Messages.CheckService.SaveProcessingSteps.Response

        ''' <summary>
        ''' SaveSA has its own message pair. Its name is used as it stands for the operation and the
        ''' Action.
        ''' </summary>
        <OperationContract()>
        Function SaveSA(ByVal request As Messages.CheckService.SaveSA.Request) As Messages.CheckService.SaveSA.Response

        ''' <summary>
        ''' BeginSaveSA maps to SaveSA by its exact name.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveSA(ByVal request As Messages.CheckService.SaveSA.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndSaveSA completes only calls begun by BeginSaveSA.
        ''' </summary>
        Function EndSaveSA(ByVal e As IAsyncResult) As Messages.CheckService.SaveSA.Response

        ''' <summary>
        ''' UpdateCheckStatus has its own message pair, separate from
        ''' LoadAccountChecksByTypeAndStatus.
        ''' </summary>
        <OperationContract()>
        Function UpdateCheckStatus(ByVal request As Messages.CheckService.UpdateCheckStatus.Request) As Messages.CheckService.UpdateCheckStatus.Response

        ''' <summary>
        ''' BeginUpdateCheckStatus sends the same UpdateCheckStatus.Request as the synchronous form.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateCheckStatus(ByVal request As Messages.CheckService.UpdateCheckStatus.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndUpdateCheckStatus blocks until the reply arrives if the call is still in progress.
        ''' </summary>
        Function EndUpdateCheckStatus(ByVal e As IAsyncResult) As Messages.CheckService.UpdateCheckStatus.Response

        ''' <summary>
        ''' Void and VoidCheck are two separate operations, each with its own message namespace,
        ''' Messages.CheckService.Void and Messages.CheckService.VoidCheck. WCF rejects two
        ''' operations with the same name in one contract, so neither may be renamed to the other's
        ''' name. Operation names cannot be overloaded here either.
        ''' </summary>
        <OperationContract()>
        Function [Void](ByVal request As Messages.CheckService.Void.Request) As Messages.CheckService.Void.Response

        ''' <summary>
        ''' BeginVoid strips to Void and pairs with [Void], not with VoidCheck.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginVoid(ByVal request As Messages.CheckService.Void.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndVoid returns Messages.CheckService.Void.Response, not the VoidCheck response type.
        ''' </summary>
        Function EndVoid(ByVal e As IAsyncResult) As Messages.CheckService.Void.Response

        ''' <summary>
        ''' VoidCheck's Action comes from its own full name, so its messages never reach [Void].
        ''' </summary>
        <OperationContract()>
        Function VoidCheck(ByVal request As Messages.CheckService.VoidCheck.Request) As Messages.CheckService.VoidCheck.Response

        ''' <summary>
        ''' BeginVoidCheck pairs only with VoidCheck, because the pairing uses the whole name.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginVoidCheck(ByVal request As Messages.CheckService.VoidCheck.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndVoidCheck completes only calls begun by BeginVoidCheck.
        ''' </summary>
        Function EndVoidCheck(ByVal e As IAsyncResult) As Messages.CheckService.VoidCheck.Response

        ''' <summary>
        ''' ExportVoidCheckDataXML has its own messages and is separate from LoadVoidCheckItems and
        ''' ExportCheckData.
        ''' </summary>
        <OperationContract()>
        Function ExportVoidCheckDataXML(ByVal request As Messages.CheckService.ExportVoidCheckDataXML.Request) As Messages.CheckService.ExportVoidCheckDataXML.Response

        ''' <summary>
        ''' BeginExportVoidCheckDataXML maps to ExportVoidCheckDataXML by its exact name.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginExportVoidCheckDataXML(ByVal request As Messages.CheckService.ExportVoidCheckDataXML.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndExportVoidCheckDataXML rethrows any failure of the export call.
        ''' </summary>
        Function EndExportVoidCheckDataXML(ByVal e As IAsyncResult) As Messages.CheckService.ExportVoidCheckDataXML.Response

        ''' <summary>
        ''' The municipal payee operations below follow the same pattern as the rest: one
        ''' synchronous operation plus a Begin/End pair per name. Each name must stay unique within
        ''' the whole contract, including against similarly named operations such as
        ''' SaveMailToNameAddress and SaveMunicipalCheckPayeeNameAddress.
        ''' </summary>
        <OperationContract()>
        Function GetMunicipalCheckPayees(ByVal request As Messages.CheckService.GetMunicipalCheckPayees.Request) As Messages.CheckService.GetMunicipalCheckPayees.Response

        ''' <summary>
        ''' BeginGetMunicipalCheckPayees pairs with GetMunicipalCheckPayees only, not with
        ''' GetMunicipalCheckPayeeNameAddress.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetMunicipalCheckPayees(ByVal request As Messages.CheckService.GetMunicipalCheckPayees.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndGetMunicipalCheckPayees returns GetMunicipalCheckPayees.Response.
        ''' </summary>
        Function EndGetMunicipalCheckPayees(ByVal e As IAsyncResult) As Messages.CheckService.GetMunicipalCheckPayees.Response

        ''' <summary>
        ''' GetMunicipalCheckPayeeNameAddress differs from GetMunicipalCheckPayees in its name and
        ''' its messages.
        ''' </summary>
        <OperationContract()>
        Function GetMunicipalCheckPayeeNameAddress(ByVal request As Messages.CheckService.GetMunicipalCheckPayeeNameAddress.Request) As Messages.CheckService.GetMunicipalCheckPayeeNameAddress.Response

        ''' <summary>
        ''' BeginGetMunicipalCheckPayeeNameAddress keeps the same request type as the synchronous
        ''' form.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetMunicipalCheckPayeeNameAddress(ByVal request As Messages.CheckService.GetMunicipalCheckPayeeNameAddress.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndGetMunicipalCheckPayeeNameAddress completes only the matching Begin call.
        ''' </summary>
        Function EndGetMunicipalCheckPayeeNameAddress(ByVal e As IAsyncResult) As Messages.CheckService.GetMunicipalCheckPayeeNameAddress.Response

        ''' <summary>
        ''' SaveMunicipalCheckPayeeNameAddress uses its own messages, separate from the Get form
        ''' above.
        ''' </summary>
        <OperationContract()>
        Function SaveMunicipalCheckPayeeNameAddress(ByVal request As Messages.CheckService.SaveMunicipalCheckPayeeNameAddress.Request) As Messages.CheckService.SaveMunicipalCheckPayeeNameAddress.Response

        ''' <summary>
        ''' BeginSaveMunicipalCheckPayeeNameAddress maps to the synchronous operation by its exact
        ''' name.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveMunicipalCheckPayeeNameAddress(ByVal request As Messages.CheckService.SaveMunicipalCheckPayeeNameAddress.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndSaveMunicipalCheckPayeeNameAddress rethrows any failure of the save call.
        ''' </summary>
        Function EndSaveMunicipalCheckPayeeNameAddress(ByVal e As IAsyncResult) As Messages.CheckService.SaveMunicipalCheckPayeeNameAddress.Response

        ''' <summary>
        ''' DeleteMunicipalCheckPayee is separate from DeletePayee, and each has its own Request and
        ''' Response.
        ''' </summary>
        <OperationContract()>
        Function DeleteMunicipalCheckPayee(ByVal request As Messages.CheckService.DeleteMunicipalCheckPayee.Request) As Messages.CheckService.DeleteMunicipalCheckPayee.Response

        ''' <summary>
        ''' BeginDeleteMunicipalCheckPayee adds only local parameters to the same request.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteMunicipalCheckPayee(ByVal request As Messages.CheckService.DeleteMunicipalCheckPayee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndDeleteMunicipalCheckPayee completes only calls begun by
        ''' BeginDeleteMunicipalCheckPayee.
        ''' </summary>
        Function EndDeleteMunicipalCheckPayee(ByVal e As IAsyncResult) As Messages.CheckService.DeleteMunicipalCheckPayee.Response

        ''' <summary>
        ''' CreateMunicipalChecks and CreateManualMunicipalCheck are distinct operations with
        ''' separate messages.
        ''' </summary>
        <OperationContract()>
        Function CreateMunicipalChecks(ByVal request As Messages.CheckService.CreateMunicipalChecks.Request) As Messages.CheckService.CreateMunicipalChecks.Response

        ''' <summary>
        ''' BeginCreateMunicipalChecks pairs with CreateMunicipalChecks by its exact name.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCreateMunicipalChecks(ByVal request As Messages.CheckService.CreateMunicipalChecks.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndCreateMunicipalChecks returns CreateMunicipalChecks.Response or rethrows the call's
        ''' failure.
        ''' </summary>
        Function EndCreateMunicipalChecks(ByVal e As IAsyncResult) As Messages.CheckService.CreateMunicipalChecks.Response

        ''' <summary>
        ''' GetMunicipalCheckActivity has its own messages, separate from
        ''' SaveMunicipalCheckActivity.
        ''' </summary>
        <OperationContract()>
        Function GetMunicipalCheckActivity(ByVal request As Messages.CheckService.GetMunicipalCheckActivity.Request) As Messages.CheckService.GetMunicipalCheckActivity.Response

        ''' <summary>
        ''' BeginGetMunicipalCheckActivity sends the same request as the synchronous form.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetMunicipalCheckActivity(ByVal request As Messages.CheckService.GetMunicipalCheckActivity.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndGetMunicipalCheckActivity blocks until the reply arrives if it is called early.
        ''' </summary>
        Function EndGetMunicipalCheckActivity(ByVal e As IAsyncResult) As Messages.CheckService.GetMunicipalCheckActivity.Response

        ''' <summary>
        ''' SaveMunicipalCheckActivity uses its own Request and Response types.
        ''' </summary>
        <OperationContract()>
        Function SaveMunicipalCheckActivity(ByVal request As Messages.CheckService.SaveMunicipalCheckActivity.Request) As Messages.CheckService.SaveMunicipalCheckActivity.Response

        ''' <summary>
        ''' BeginSaveMunicipalCheckActivity maps to SaveMunicipalCheckActivity by its exact name.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveMunicipalCheckActivity(ByVal request As Messages.CheckService.SaveMunicipalCheckActivity.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndSaveMunicipalCheckActivity completes only the matching Begin call.
        ''' </summary>
        Function EndSaveMunicipalCheckActivity(ByVal e As IAsyncResult) As Messages.CheckService.SaveMunicipalCheckActivity.Response

        ''' <summary>
        ''' CreateManualMunicipalCheck is singular in name and in messages, distinct from
        ''' CreateMunicipalChecks.
        ''' </summary>
        <OperationContract()>
        Function CreateManualMunicipalCheck(ByVal request As Messages.CheckService.CreateManualMunicipalCheck.Request) As Messages.CheckService.CreateManualMunicipalCheck.Response

        ''' <summary>
        ''' BeginCreateManualMunicipalCheck keeps CreateManualMunicipalCheck.Request so that it
        ''' stays paired.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCreateManualMunicipalCheck(ByVal request As Messages.CheckService.CreateManualMunicipalCheck.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndCreateManualMunicipalCheck rethrows any failure of the call.
        ''' </summary>
        Function EndCreateManualMunicipalCheck(ByVal e As IAsyncResult) As Messages.CheckService.CreateManualMunicipalCheck.Response

        ''' <summary>
        ''' LoadAllCheckRules, SaveCheckRule and DeleteCheckRule each have separate messages.
        ''' </summary>
        <OperationContract()>
        Function LoadAllCheckRules(ByVal request As Messages.CheckService.LoadAllCheckRules.Request) As Messages.CheckService.LoadAllCheckRules.Response

        ''' <summary>
        ''' BeginLoadAllCheckRules shares the LoadAllCheckRules Action with the synchronous method.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllCheckRules(ByVal request As Messages.CheckService.LoadAllCheckRules.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndLoadAllCheckRules returns LoadAllCheckRules.Response.
        ''' </summary>
        Function EndLoadAllCheckRules(ByVal e As IAsyncResult) As Messages.CheckService.LoadAllCheckRules.Response

        ''' <summary>
        ''' SaveCheckRule uses its own Request and Response types.
        ''' </summary>
        <OperationContract()>
        Function SaveCheckRule(ByVal request As Messages.CheckService.SaveCheckRule.Request) As Messages.CheckService.SaveCheckRule.Response

        ''' <summary>
        ''' BeginSaveCheckRule maps to SaveCheckRule by its exact name.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveCheckRule(ByVal request As Messages.CheckService.SaveCheckRule.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndSaveCheckRule completes only calls begun by BeginSaveCheckRule.
        ''' </summary>
        Function EndSaveCheckRule(ByVal e As IAsyncResult) As Messages.CheckService.SaveCheckRule.Response

        ''' <summary>
        ''' DeleteCheckRule is separate from [Delete] and from the other Delete-prefixed operations.
        ''' </summary>
        <OperationContract()>
        Function DeleteCheckRule(ByVal request As Messages.CheckService.DeleteCheckRule.Request) As Messages.CheckService.DeleteCheckRule.Response

        ''' <summary>
        ''' BeginDeleteCheckRule adds only local parameters to DeleteCheckRule.Request.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteCheckRule(ByVal request As Messages.CheckService.DeleteCheckRule.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndDeleteCheckRule rethrows any failure of the DeleteCheckRule call.
        ''' </summary>
        Function EndDeleteCheckRule(ByVal e As IAsyncResult) As Messages.CheckService.DeleteCheckRule.Response

        ''' <summary>
        ''' ReconcileChecks has its own message pair, separate from PostChecks and
        ''' UpdateCheckStatus.
        ''' </summary>
        <OperationContract()>
        Function ReconcileChecks(ByVal request As Messages.CheckService.ReconcileChecks.Request) As Messages.CheckService.ReconcileChecks.Response

        ''' <summary>
        ''' BeginReconcileChecks sends the same request as the synchronous form.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginReconcileChecks(ByVal request As Messages.CheckService.ReconcileChecks.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' EndReconcileChecks blocks until the ReconcileChecks reply arrives if it is called before
        ''' completion.
        ''' </summary>
        Function EndReconcileChecks(ByVal e As IAsyncResult) As Messages.CheckService.ReconcileChecks.Response

        ''' <summary>
        ''' EscheatExport, like LoadAccountChecksByTypeAndStatus, is exposed only synchronously. Any
        ''' asynchronous form needs a Begin/End pair that follows the same naming and signature
        ''' rules as the other operations.
        ''' </summary>
        <OperationContract()>
        Function EscheatExport(ByVal request As Messages.CheckService.EscheatExport.Request) As Messages.CheckService.EscheatExport.Response

    End Interface
End Namespace
