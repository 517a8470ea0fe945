' Declares the WCF service contract for workflow tasks, queues, teams, to-do lists and workflow
' records. Each operation takes one Request message and returns one Response message, both nested
' classes from the imported WorkflowService message namespace. Every operation but
' AddWorkflowViewedRecord appears twice: as a synchronous method, and as a Begin/End pair marked
' AsyncPattern, which WCF maps onto the same operation name as the synchronous method. A caller on
' the async path calls Begin, keeps the IAsyncResult it returns, and passes that same object to
' the matching End to get the Response or see the fault.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.WorkflowService
Imports System.ServiceModel.Web

Namespace Global.Diamond.Common.Services.Interfaces

''' <summary>
''' DataContractFormat makes WCF serialize the Request and Response classes with the
''' DataContractSerializer, so those classes must be data contracts or otherwise serializable. No
''' Name or Namespace is set, so the contract name comes from the interface name, and renaming the
''' interface changes what clients bind to. The base interface's members come in through Inherits.
''' </summary>
<ServiceContract, System.ServiceModel.DataContractFormat> _
Public Interface IWorkflowService
    Inherits IServiceBaseWithIDisposable

#Region "Complete Task"

    ''' <summary>
    ''' The synchronous form blocks the caller until the Response arrives or a fault is thrown. Its
    ''' method name is the operation name that the Begin/End pair below maps onto, so renaming it
    ''' means renaming both of those as well.
    ''' </summary>
    <OperationContract()>
    Function CompleteTask(request As CompleteTask.Request) As CompleteTask.Response

    ''' <summary>
    ''' With AsyncPattern set, WCF strips the Begin prefix to get the operation name and then looks
    ''' for a method named End plus that name, which takes an IAsyncResult and returns the same
    ''' Response type. If that method is missing or its shape differs, loading the contract throws.
    ''' The callback and the bracket-escaped [object] state stay with the caller and are not part of
    ''' the message.
    ''' </summary>
    <OperationContract(AsyncPattern:=True)>
    Function BeginCompleteTask(request As CompleteTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    ''' <summary>
    ''' End methods carry no OperationContract attribute, as the async pattern requires. Under the
    ''' usual Begin/End convention, End waits if the call has not yet finished and rethrows any
    ''' fault. The IAsyncResult must be the one that BeginCompleteTask returned.
    ''' </summary>
    Function EndCompleteTask(e As IAsyncResult) As CompleteTask.Response

#End Region

#Region "Load Open Tasks User Settings"

    ''' <summary>
    ''' Loads the per-user settings for the open-tasks view. The contract sets no order between this
    ''' load and the save below, so keeping the two in step is the caller's job.
    ''' </summary>
    <OperationContract()>
    Function LoadOpenTasksUserSettings(request As LoadOpenTasksUserSettings.Request) As LoadOpenTasksUserSettings.Response

    ''' <summary>
    ''' The parameter is named request in both the synchronous and the Begin form. With
    ''' data-contract formatting, that name becomes an element of the message body, so renaming it
    ''' on one form only makes the two shapes differ and contract loading fails.
    ''' </summary>
    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadOpenTasksUserSettings(request As LoadOpenTasksUserSettings.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadOpenTasksUserSettings(e As IAsyncResult) As LoadOpenTasksUserSettings.Response

#End Region

#Region "Save Open Tasks User Settings"

    ''' <summary>
    ''' Stores the open-tasks user settings. The outcome comes back only through
    ''' SaveOpenTasksUserSettings.Response, since the operation returns no bare value.
    ''' </summary>
    <OperationContract()>
    Function SaveOpenTasksUserSettings(request As SaveOpenTasksUserSettings.Request) As SaveOpenTasksUserSettings.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveOpenTasksUserSettings(request As SaveOpenTasksUserSettings.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndSaveOpenTasksUserSettings(e As IAsyncResult) As SaveOpenTasksUserSettings.Response

#End Region

#Region "DeleteTask"

    ''' <summary>
    ''' Deleting a task and checking whether it may be deleted (CanUserDeleteTask, CanDeleteTask)
    ''' are separate operations with separate messages. The contract makes no call depend on an
    ''' earlier one.
    ''' </summary>
    <OperationContract()>
    Function DeleteTask(request As DeleteTask.Request) As DeleteTask.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginDeleteTask(request As DeleteTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndDeleteTask(e As IAsyncResult) As DeleteTask.Response

#End Region

#Region "CanUserDeleteTask"

    ''' <summary>
    ''' A permission query whose answer travels in its Response. It is linked to DeleteTask only by
    ''' its name, not by any shared message type.
    ''' </summary>
    <OperationContract()>
    Function CanUserDeleteTask(request As CanUserDeleteTask.Request) As CanUserDeleteTask.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginCanUserDeleteTask(request As CanUserDeleteTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndCanUserDeleteTask(e As IAsyncResult) As CanUserDeleteTask.Response

#End Region

#Region "LoadTaskDetails"

    ''' <summary>
    ''' Reads one task's details. SaveTask below writes through its own Request class, so what is
    ''' loaded here and what is saved there are separate message shapes.
    ''' </summary>
    <OperationContract()>
    Function LoadTaskDetails(request As LoadTaskDetails.Request) As LoadTaskDetails.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadTaskDetails(request As LoadTaskDetails.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadTaskDetails(e As IAsyncResult) As LoadTaskDetails.Response

#End Region

#Region "SaveTask"

    ''' <summary>
    ''' Writes a task. Because it returns a message class rather than a bare value, fields can be
    ''' added to SaveTask.Response without changing this signature.
    ''' </summary>
    <OperationContract()>
    Function SaveTask(request As SaveTask.Request) As SaveTask.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveTask(request As SaveTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndSaveTask(e As IAsyncResult) As SaveTask.Response

#End Region

#Region "TransferTask"

    ''' <summary>
    ''' TransferTask, TransferTaskToAgencyQueue, TransferPolicyTask and SendToAgencyQueue are four
    ''' distinct operations with distinct messages. A client chooses among them by the method it
    ''' calls, not by a flag in a shared request.
    ''' </summary>
    <OperationContract()>
    Function TransferTask(request As TransferTask.Request) As TransferTask.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginTransferTask(request As TransferTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndTransferTask(e As IAsyncResult) As TransferTask.Response

#End Region

#Region "TransferTaskToAgencyQueue"

    ''' <summary>
    ''' Moves a task to an agency queue through its own TransferTaskToAgencyQueue messages, kept
    ''' apart from the plain TransferTask above.
    ''' </summary>
    <OperationContract()>
    Function TransferTaskToAgencyQueue(request As TransferTaskToAgencyQueue.Request) As TransferTaskToAgencyQueue.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginTransferTaskToAgencyQueue(request As TransferTaskToAgencyQueue.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndTransferTaskToAgencyQueue(e As IAsyncResult) As TransferTaskToAgencyQueue.Response

#End Region

#Region "LoadPolicyTasks"

    ''' <summary>
    ''' Loads tasks for a policy. LoadPolicyTasksAtThisLevel, further down, is a separate operation
    ''' with its own request, so the two can take different inputs.
    ''' </summary>
    <OperationContract()>
    Function LoadPolicyTasks(request As LoadPolicyTasks.Request) As LoadPolicyTasks.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadPolicyTasks(request As LoadPolicyTasks.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadPolicyTasks(e As IAsyncResult) As LoadPolicyTasks.Response

#End Region

#Region "LoadClaimTasks"

    ''' <summary>
    ''' The claim-side counterpart of LoadPolicyTasks, with its own LoadClaimTasks messages.
    ''' </summary>
    <OperationContract()>
    Function LoadClaimTasks(request As LoadClaimTasks.Request) As LoadClaimTasks.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadClaimTasks(request As LoadClaimTasks.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadClaimTasks(e As IAsyncResult) As LoadClaimTasks.Response

#End Region

#Region "Policy Task Transfer"
    ''' <summary>
    ''' Policy task transfer has its own request and response types, apart from TransferTask.
    ''' Changing one of these message classes leaves the other operation's messages unchanged.
    ''' </summary>
    <OperationContract()>
    Function TransferPolicyTask(request As TransferPolicyTask.Request) As TransferPolicyTask.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginTransferPolicyTask(request As TransferPolicyTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndTransferPolicyTask(e As IAsyncResult) As TransferPolicyTask.Response
#End Region

#Region "GetValidTransferQueue"
    ''' <summary>
    ''' Returns candidate queues for a transfer in its Response. The transfer operations take their
    ''' own Requests, so nothing in the contract forces a target to come from this list.
    ''' </summary>
    <OperationContract()>
    Function GetValidTransferQueues(request As GetValidTransferQueues.Request) As GetValidTransferQueues.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginGetValidTransferQueues(request As GetValidTransferQueues.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndGetValidTransferQueues(e As IAsyncResult) As GetValidTransferQueues.Response
#End Region

#Region "GetValidTransferUser"
    ''' <summary>
    ''' Returns candidate users for a transfer, the user-side counterpart of GetValidTransferQueues.
    ''' </summary>
    <OperationContract()>
    Function GetValidTransferUsers(request As GetValidTransferUsers.Request) As GetValidTransferUsers.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginGetValidTransferUsers(request As GetValidTransferUsers.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndGetValidTransferUsers(e As IAsyncResult) As GetValidTransferUsers.Response
#End Region

#Region "LoadWorkflowTasks"
    ''' <summary>
    ''' Loads workflow tasks for one request. The variant for several users and queues, below, is a
    ''' separate operation rather than an overload, since WCF operation names within a contract must
    ''' be unique.
    ''' </summary>
    <OperationContract()>
    Function LoadWorkflowTasks(request As LoadWorkflowTasks.Request) As LoadWorkflowTasks.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadWorkflowTasks(request As LoadWorkflowTasks.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

    ''' <summary>
    ''' The blank line before the End method has no effect: WCF pairs Begin and End by name, not by
    ''' position.
    ''' </summary>
    Function EndLoadWorkflowTasks(e As IAsyncResult) As LoadWorkflowTasks.Response
#End Region

#Region "LoadMilestoneTypeKpiMetrics"

    ''' <summary>
    ''' Loads KPI metrics per milestone type through the usual Request/Response pair.
    ''' </summary>
    <OperationContract()>
    Function LoadMilestoneTypeKpiMetrics(request As LoadMilestoneTypeKpiMetrics.Request) As LoadMilestoneTypeKpiMetrics.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadMilestoneTypeKpiMetrics(request As LoadMilestoneTypeKpiMetrics.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

    Function EndLoadMilestoneTypeKpiMetrics(e As IAsyncResult) As LoadMilestoneTypeKpiMetrics.Response
#End Region

#Region "LoadWorkflowTasksForMultipleUsersAndQueues"

    ''' <summary>
    ''' Takes all the users and queues inside one Request, so a single round trip replaces repeated
    ''' LoadWorkflowTasks calls.
    ''' </summary>
    <OperationContract()>
    Function LoadWorkflowTasksForMultipleUsersAndQueues(request As LoadWorkflowTasksForMultipleUsersAndQueues.Request) As LoadWorkflowTasksForMultipleUsersAndQueues.Response

    ''' <summary>
    ''' The signature continues on the next line after the comma without a line-continuation
    ''' character, which Visual Basic allows after a comma in a parameter list.
    ''' </summary>
    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadWorkflowTasksForMultipleUsersAndQueues(request As LoadWorkflowTasksForMultipleUsersAndQueues.Request,
                                                             callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadWorkflowTasksForMultipleUsersAndQueues(e As IAsyncResult) As LoadWorkflowTasksForMultipleUsersAndQueues.Response

#End Region

#Region "Testing"
    ''' <summary>
    ''' DoTests carries OperationContract like every other method, so it is part of the published
    ''' contract and callable by any client bound to it.
    ''' </summary>
    <OperationContract()>
    Function DoTests(request As DoTests.Request) As DoTests.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginDoTests(request As DoTests.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndDoTests(e As IAsyncResult) As DoTests.Response
#End Region

#Region "Recur Task"
    ''' <summary>
    ''' Recurs a task through its own RecurTask messages, kept apart from SaveTask and CompleteTask.
    ''' </summary>
    <OperationContract()>
    Function RecurTask(request As RecurTask.Request) As RecurTask.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginRecurTask(request As RecurTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndRecurTask(e As IAsyncResult) As RecurTask.Response
#End Region

#Region "SetUrgent"
    ''' <summary>
    ''' Sets a task's urgency. The synchronous and Begin declarations sit on adjacent lines here,
    ''' which has no effect on how they are paired.
    ''' </summary>
    <OperationContract()>
    Function SetUrgent(request As SetUrgent.Request) As SetUrgent.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginSetUrgent(request As SetUrgent.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndSetUrgent(e As IAsyncResult) As SetUrgent.Response
#End Region

#Region "CountTasks"
    ''' <summary>
    ''' Returns a policy task count wrapped in CountPolicyTasks.Response rather than as a bare
    ''' integer, keeping the same Request/Response shape as the rest of the contract.
    ''' </summary>
    <OperationContract()>
    Function CountPolicyTasks(request As CountPolicyTasks.Request) As CountPolicyTasks.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginCountPolicyTasks(request As CountPolicyTasks.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndCountPolicyTasks(e As IAsyncResult) As CountPolicyTasks.Response
#End Region

#Region "GetWorkflowId"
    ''' <summary>
    ''' Looks up a workflow id. GetMilestoneHistoryByWorkflowId, further down, takes its own
    ''' request, so a caller may use this result to fill that request.
    ''' </summary>
    <OperationContract()>
    Function GetWorkflowId(request As GetWorkflowId.Request) As GetWorkflowId.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginGetWorkflowId(request As GetWorkflowId.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndGetWorkflowId(e As IAsyncResult) As GetWorkflowId.Response
#End Region

#Region "CanDeleteTask"
    ''' <summary>
    ''' A second deletion-permission query with its own CanDeleteTask messages, separate from
    ''' CanUserDeleteTask.
    ''' </summary>
    <OperationContract()>
    Function CanDeleteTask(request As CanDeleteTask.Request) As CanDeleteTask.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginCanDeleteTask(request As CanDeleteTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndCanDeleteTask(e As IAsyncResult) As CanDeleteTask.Response
#End Region

#Region "CanViewOthersWorkflow"
    ''' <summary>
    ''' Checks access to other users' workflow. It is independent of CanViewWorkflow below; neither
    ''' operation's messages refer to the other.
    ''' </summary>
    <OperationContract()>
    Function CanViewOthersWorkflow(request As CanViewOthersWorkflow.Request) As CanViewOthersWorkflow.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginCanViewOthersWorkflow(request As CanViewOthersWorkflow.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndCanViewOthersWorkflow(e As IAsyncResult) As CanViewOthersWorkflow.Response
#End Region

#Region "CanViewWorkflow"
    ''' <summary>
    ''' The general workflow view check. Its answer comes back in CanViewWorkflow.Response.
    ''' </summary>
    <OperationContract()>
    Function CanViewWorkflow(request As CanViewWorkflow.Request) As CanViewWorkflow.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginCanViewWorkflow(request As CanViewWorkflow.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndCanViewWorkflow(e As IAsyncResult) As CanViewWorkflow.Response
#End Region

#Region "DeleteClaimTask"
    ''' <summary>
    ''' Deletes a claim task through its own messages, distinct from DeleteTask and
    ''' DeleteToDoListTask.
    ''' </summary>
    <OperationContract()>
    Function DeleteClaimTask(request As DeleteClaimTask.Request) As DeleteClaimTask.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginDeleteClaimTask(request As DeleteClaimTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndDeleteClaimTask(e As IAsyncResult) As DeleteClaimTask.Response
#End Region

#Region "SendToAgencyQueue"
    ''' <summary>
    ''' Sends to an agency queue through its own messages, distinct from TransferTaskToAgencyQueue
    ''' above.
    ''' </summary>
    <OperationContract()>
    Function SendToAgencyQueue(request As SendToAgencyQueue.Request) As SendToAgencyQueue.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginSendToAgencyQueue(request As SendToAgencyQueue.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndSendToAgencyQueue(e As IAsyncResult) As SendToAgencyQueue.Response
#End Region

#Region "CreateWorkflowForClient"
    ''' <summary>
    ''' CreateWorkflowForClient, CreateWorkflowForPolicy and CreateWorkflowForClaims are three
    ''' separate create operations, each with its own Request, rather than one operation with a kind
    ''' selector.
    ''' </summary>
    <OperationContract()>
    Function CreateWorkflowForClient(request As CreateWorkflowForClient.Request) As CreateWorkflowForClient.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginCreateWorkflowForClient(request As CreateWorkflowForClient.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndCreateWorkflowForClient(e As IAsyncResult) As CreateWorkflowForClient.Response
#End Region

#Region "CreateWorkflowForPolicy"
    ''' <summary>
    ''' Policy variant of workflow creation, with the same Begin/End pairing rules as the other
    ''' operations.
    ''' </summary>
    <OperationContract()>
    Function CreateWorkflowForPolicy(request As CreateWorkflowForPolicy.Request) As CreateWorkflowForPolicy.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginCreateWorkflowForPolicy(request As CreateWorkflowForPolicy.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndCreateWorkflowForPolicy(e As IAsyncResult) As CreateWorkflowForPolicy.Response
#End Region

#Region "CreateWorkflowForClaims"
    ''' <summary>
    ''' Claims variant of workflow creation.
    ''' </summary>
    <OperationContract()>
    Function CreateWorkflowForClaims(request As CreateWorkflowForClaims.Request) As CreateWorkflowForClaims.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginCreateWorkflowForClaims(request As CreateWorkflowForClaims.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndCreateWorkflowForClaims(e As IAsyncResult) As CreateWorkflowForClaims.Response
#End Region

#Region "DeleteWorkflowForClaims"
    ''' <summary>
    ''' Among the workflow delete operations declared in this interface, this is the one for claims,
    ''' paired with CreateWorkflowForClaims.
    ''' </summary>
    <OperationContract()>
    Function DeleteWorkflowForClaims(request As DeleteWorkflowForClaims.Request) As DeleteWorkflowForClaims.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginDeleteWorkflowForClaims(request As DeleteWorkflowForClaims.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndDeleteWorkflowForClaims(e As IAsyncResult) As DeleteWorkflowForClaims.Response
#End Region

#Region "LoadWorkflowQueues"
    ''' <summary>
    ''' Loads workflow queues. Queue candidates for a transfer come from GetValidTransferQueues
    ''' instead, a separate operation.
    ''' </summary>
    <OperationContract()>
    Function LoadWorkflowQueues(request As LoadWorkflowQueues.Request) As LoadWorkflowQueues.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadWorkflowQueues(request As LoadWorkflowQueues.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadWorkflowQueues(e As IAsyncResult) As LoadWorkflowQueues.Response
#End Region

#Region "LoadPolicyOrClaimInformation"
    ''' <summary>
    ''' A single operation whose Response covers either a policy or a claim. Which of the two
    ''' applies is carried inside the Request, not chosen by picking a method.
    ''' </summary>
    <OperationContract()>
    Function LoadPolicyOrClaimInformation(request As LoadPolicyOrClaimInformation.Request) As LoadPolicyOrClaimInformation.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadPolicyOrClaimInformation(request As LoadPolicyOrClaimInformation.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadPolicyOrClaimInformation(e As IAsyncResult) As LoadPolicyOrClaimInformation.Response
#End Region

#Region "ApproveUnderwritingTask"
    ''' <summary>
    ''' Approves an underwriting task through its own messages, separate from CompleteTask.
    ''' </summary>
    <OperationContract()>
    Function ApproveUnderwritingTask(request As ApproveUnderwritingTask.Request) As ApproveUnderwritingTask.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginApproveUnderwritingTask(request As ApproveUnderwritingTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndApproveUnderwritingTask(e As IAsyncResult) As ApproveUnderwritingTask.Response
#End Region

#Region "IsTaskDeleted"
    ''' <summary>
    ''' A query for a task's deleted state, returned in IsTaskDeleted.Response.
    ''' </summary>
    <OperationContract()>
    Function IsTaskDeleted(request As IsTaskDeleted.Request) As IsTaskDeleted.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginIsTaskDeleted(request As IsTaskDeleted.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndIsTaskDeleted(e As IAsyncResult) As IsTaskDeleted.Response
#End Region

#Region "LoadPolicyTasksAtThisLevel"
    ''' <summary>
    ''' Loads policy tasks at one level, with its own Request apart from LoadPolicyTasks.
    ''' </summary>
    <OperationContract()>
    Function LoadPolicyTasksAtThisLevel(request As LoadPolicyTasksAtThisLevel.Request) As LoadPolicyTasksAtThisLevel.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadPolicyTasksAtThisLevel(request As LoadPolicyTasksAtThisLevel.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadPolicyTasksAtThisLevel(e As IAsyncResult) As LoadPolicyTasksAtThisLevel.Response
#End Region

#Region "LoadToDoListAgencyList"
    ''' <summary>
    ''' This operation and the LoadToDoList operations after it each load one to-do list through its
    ''' own Request/Response pair. Adding a list means adding another sync method and Begin/End trio
    ''' that follows the same naming rules.
    ''' </summary>
    <OperationContract()>
    Function LoadToDoListAgencyList(request As LoadToDoListAgencyList.Request) As LoadToDoListAgencyList.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadToDoListAgencyList(request As LoadToDoListAgencyList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadToDoListAgencyList(e As IAsyncResult) As LoadToDoListAgencyList.Response
#End Region

#Region "LoadToDoListMyTasksList"
    ''' <summary>
    ''' Loads the current user's to-do tasks.
    ''' </summary>
    <OperationContract()>
    Function LoadToDoListMyTasksList(request As LoadToDoListMyTasksList.Request) As LoadToDoListMyTasksList.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadToDoListMyTasksList(request As LoadToDoListMyTasksList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadToDoListMyTasksList(e As IAsyncResult) As LoadToDoListMyTasksList.Response
#End Region

#Region "LoadToDoListPendingCancellations"
    ''' <summary>
    ''' Loads the pending cancellations to-do list.
    ''' </summary>
    <OperationContract()>
    Function LoadToDoListPendingCancellations(request As LoadToDoListPendingCancellations.Request) As LoadToDoListPendingCancellations.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadToDoListPendingCancellations(request As LoadToDoListPendingCancellations.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadToDoListPendingCancellations(e As IAsyncResult) As LoadToDoListPendingCancellations.Response
#End Region

#Region "LoadToDoListPendingTransactions"
    ''' <summary>
    ''' Loads the pending transactions to-do list.
    ''' </summary>
    <OperationContract()>
    Function LoadToDoListPendingTransactions(request As LoadToDoListPendingTransactions.Request) As LoadToDoListPendingTransactions.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadToDoListPendingTransactions(request As LoadToDoListPendingTransactions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadToDoListPendingTransactions(e As IAsyncResult) As LoadToDoListPendingTransactions.Response
#End Region

#Region "LoadToDoListPrintErrors"
    ''' <summary>
    ''' Loads the print errors to-do list.
    ''' </summary>
    <OperationContract()>
    Function LoadToDoListPrintErrors(request As LoadToDoListPrintErrors.Request) As LoadToDoListPrintErrors.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadToDoListPrintErrors(request As LoadToDoListPrintErrors.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadToDoListPrintErrors(e As IAsyncResult) As LoadToDoListPrintErrors.Response
#End Region

#Region "LoadToDoListPrintItems"
    ''' <summary>
    ''' Loads the print items to-do list.
    ''' </summary>
    <OperationContract()>
    Function LoadToDoListPrintItems(request As LoadToDoListPrintItems.Request) As LoadToDoListPrintItems.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadToDoListPrintItems(request As LoadToDoListPrintItems.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadToDoListPrintItems(e As IAsyncResult) As LoadToDoListPrintItems.Response
#End Region

#Region "LoadToDoListQuotes"
    ''' <summary>
    ''' Loads the quotes to-do list.
    ''' </summary>
    <OperationContract()>
    Function LoadToDoListQuotes(request As LoadToDoListQuotes.Request) As LoadToDoListQuotes.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadToDoListQuotes(request As LoadToDoListQuotes.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadToDoListQuotes(e As IAsyncResult) As LoadToDoListQuotes.Response
#End Region

#Region "LoadToDoListTransferredTasks"
    ''' <summary>
    ''' Loads the transferred tasks to-do list.
    ''' </summary>
    <OperationContract()>
    Function LoadToDoListTransferredTasks(request As LoadToDoListTransferredTasks.Request) As LoadToDoListTransferredTasks.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadToDoListTransferredTasks(request As LoadToDoListTransferredTasks.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadToDoListTransferredTasks(e As IAsyncResult) As LoadToDoListTransferredTasks.Response
#End Region

#Region "LoadToDoListUnderwriterReview"
    ''' <summary>
    ''' Loads the underwriter review to-do list.
    ''' </summary>
    <OperationContract()>
    Function LoadToDoListUnderwriterReview(request As LoadToDoListUnderwriterReview.Request) As LoadToDoListUnderwriterReview.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadToDoListUnderwriterReview(request As LoadToDoListUnderwriterReview.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadToDoListUnderwriterReview(e As IAsyncResult) As LoadToDoListUnderwriterReview.Response
#End Region

#Region "DeleteToDoListTask"

    ''' <summary>
    ''' Deletes a to-do list entry through its own messages, separate from DeleteTask.
    ''' </summary>
    <OperationContract()>
    Function DeleteToDoListTask(request As DeleteToDoListTask.Request) As DeleteToDoListTask.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginDeleteToDoListTask(request As DeleteToDoListTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

    Function EndDeleteToDoListTask(e As IAsyncResult) As DeleteToDoListTask.Response

#End Region

#Region "LoadToDoListRescissionItems"
    ''' <summary>
    ''' Loads the rescission items to-do list, with the same Begin/End pairing as the other list
    ''' loads.
    ''' </summary>
    <OperationContract()>
    Function LoadToDoListRescissionItems(request As LoadToDoListRescissionItems.Request) As LoadToDoListRescissionItems.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadToDoListRescissionItems(request As LoadToDoListRescissionItems.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

    Function EndLoadToDoListRescissionItems(e As IAsyncResult) As LoadToDoListRescissionItems.Response
#End Region

#Region "ShouldPolicyBeDenied"

    ''' <summary>
    ''' Answers whether a policy should be denied, returning the answer in
    ''' ShouldPolicyBeDenied.Response.
    ''' </summary>
    <OperationContract()>
    Function ShouldPolicyBeDenied(request As ShouldPolicyBeDenied.Request) As ShouldPolicyBeDenied.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginShouldPolicyBeDenied(request As ShouldPolicyBeDenied.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndShouldPolicyBeDenied(e As IAsyncResult) As ShouldPolicyBeDenied.Response

#End Region

#Region "CanAcquirePolicyTask"
    ''' <summary>
    ''' A permission query for acquiring a policy task. Its answer comes back in its Response.
    ''' </summary>
    <OperationContract()>
    Function CanAcquirePolicyTask(request As CanAcquirePolicyTask.Request) As CanAcquirePolicyTask.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginCanAcquirePolicyTask(request As CanAcquirePolicyTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndCanAcquirePolicyTask(e As IAsyncResult) As CanAcquirePolicyTask.Response
#End Region

#Region "WorkflowTypes"
    ''' <summary>
    ''' Saves workflow types. Workflow sub-types have their own load and save operations at the end
    ''' of the contract.
    ''' </summary>
    <OperationContract()>
    Function SaveWorkflowTypes(request As SaveWorkflowTypes.Request) As SaveWorkflowTypes.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveWorkflowTypes(request As SaveWorkflowTypes.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndSaveWorkflowTypes(e As IAsyncResult) As SaveWorkflowTypes.Response
#End Region

#Region "GetMilestoneHistoryByWorkflowId"
    ''' <summary>
    ''' Returns the milestone history for the workflow id carried in the Request.
    ''' </summary>
    <OperationContract()>
    Function GetMilestoneHistoryByWorkflowId(request As GetMilestoneHistoryByWorkflowId.Request) As GetMilestoneHistoryByWorkflowId.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginGetMilestoneHistoryByWorkflowId(request As GetMilestoneHistoryByWorkflowId.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndGetMilestoneHistoryByWorkflowId(e As IAsyncResult) As GetMilestoneHistoryByWorkflowId.Response
#End Region

#Region "LoadTransactionWorkflowData"
    ''' <summary>
    ''' Loads workflow data for a transaction through its own message pair.
    ''' </summary>
    <OperationContract()>
    Function LoadTransactionWorkflowData(request As LoadTransactionWorkflowData.Request) As LoadTransactionWorkflowData.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadTransactionWorkflowData(request As LoadTransactionWorkflowData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadTransactionWorkflowData(e As IAsyncResult) As LoadTransactionWorkflowData.Response
#End Region

#Region "LoadWorkflowTeams"
    ''' <summary>
    ''' Teams have separate load, save and delete operations. The contract enforces no order among
    ''' them.
    ''' </summary>
    <OperationContract()>
    Function LoadWorkflowTeams(request As LoadWorkflowTeams.Request) As LoadWorkflowTeams.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadWorkflowTeams(request As LoadWorkflowTeams.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadWorkflowTeams(e As IAsyncResult) As LoadWorkflowTeams.Response
#End Region

#Region "SaveWorkflowTeam"
    ''' <summary>
    ''' Saves one team, as the singular name of SaveWorkflowTeam.Request suggests.
    ''' </summary>
    <OperationContract()>
    Function SaveWorkflowTeam(request As SaveWorkflowTeam.Request) As SaveWorkflowTeam.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveWorkflowTeam(request As SaveWorkflowTeam.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndSaveWorkflowTeam(e As IAsyncResult) As SaveWorkflowTeam.Response
#End Region

#Region "DeleteWorkflowTeam"
    ''' <summary>
    ''' Deletes a team through its own messages.
    ''' </summary>
    <OperationContract()>
    Function DeleteWorkflowTeam(request As DeleteWorkflowTeam.Request) As DeleteWorkflowTeam.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginDeleteWorkflowTeam(request As DeleteWorkflowTeam.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndDeleteWorkflowTeam(e As IAsyncResult) As DeleteWorkflowTeam.Response
#End Region

#Region "Workflow Viewed"
    ''' <summary>
    ''' The only operation without a Begin/End pair, so clients that go through this contract's
    ''' async methods must call it synchronously. An async form would have to be named
    ''' BeginAddWorkflowViewedRecord and EndAddWorkflowViewedRecord to map onto the same operation.
    ''' </summary>
    <OperationContract()>
    Function AddWorkflowViewedRecord(request As AddWorkflowViewedRecord.Request) As AddWorkflowViewedRecord.Response
#End Region

#Region "CanBypassFormTask"

    ''' <summary>
    ''' Bypasses a form task through its own messages. It follows the usual sync-plus-Begin/End
    ''' layout.
    ''' </summary>
    <OperationContract()>
    Function BypassFormTask(request As BypassFormTask.Request) As BypassFormTask.Response

    ''' <summary>
    ''' As with every Begin method here, the Response type is fixed by the matching End method, not
    ''' by this declaration.
    ''' </summary>
    <OperationContract(AsyncPattern:=True)>
    Function BeginBypassFormTask(request As BypassFormTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

    Function EndBypassFormTask(e As IAsyncResult) As BypassFormTask.Response

#End Region

#Region "WorkflowSubTypes"
    ''' <summary>
    ''' Loads workflow sub-types. The save operation below sits in the same block but is a separate
    ''' WCF operation.
    ''' </summary>
    <OperationContract()>
    Function LoadWorkflowSubTypes(request As LoadWorkflowSubTypes.Request) As LoadWorkflowSubTypes.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadWorkflowSubTypes(request As LoadWorkflowSubTypes.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndLoadWorkflowSubTypes(e As IAsyncResult) As LoadWorkflowSubTypes.Response


    ''' <summary>
    ''' Saves workflow sub-types. Its Begin/End pair must keep the SaveWorkflowSubTypes name to map
    ''' onto this operation.
    ''' </summary>
    <OperationContract()>
    Function SaveWorkflowSubTypes(request As SaveWorkflowSubTypes.Request) As SaveWorkflowSubTypes.Response
    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveWorkflowSubTypes(request As SaveWorkflowSubTypes.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
    Function EndSaveWorkflowSubTypes(e As IAsyncResult) As SaveWorkflowSubTypes.Response
#End Region

End Interface


End Namespace
