Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.WorkflowService

Namespace Global.Diamond.Common.Services.Proxies.Workflow
	
	''' <summary>
	''' Client-side IWorkflowService that forwards each synchronous operation to Execute with its
	''' request and the operation's name. Every Begin/End pair here throws NotImplementedException
	''' and is hidden from IntelliSense, so callers can only use the synchronous members.
	''' </summary>
	Public Class WorkflowServiceProxy
		Inherits ProxyBase
		Implements IWorkflowService

#Region " ProxyBase Overrides "

		''' <summary>
		''' Supplies the business object for a call. The service name and type strings are fixed, so
		''' only methodName makes one call differ from another.
		''' </summary>
		Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object

			' The type argument fixes the returned object to IWorkflowService. The three strings
			' are passed unchanged on every call and must stay consistent with each other.
			Return GetBusinessObjectInternal(Of IWorkflowService)("WorkflowService", "Diamond.Services", "Diamond.Services.WorkflowService", methodName)

		End Function

#End Region

#Region " IWorkflowService Members "

		''' <summary>
		''' Completes a workflow task.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks>
		''' 
		'''     Basic Process: 
		'''         The task is either transferred if it is a transferred task or
		'''         it is removed from the work queue.
		'''     
		''' </remarks>
		Public Overloads Function CompleteTask(ByVal request As CompleteTask.Request) As CompleteTask.Response Implements IWorkflowService.CompleteTask
			' The operation name is read from GetCurrentMethod at run time, so it always equals
			' this method's name, here "CompleteTask". Renaming the method changes the name handed
			' to Execute. The request and response types are bound by the type arguments, not by
			' the name.
			Return Execute(Of CompleteTask.Request, CompleteTask.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		''' <summary>
		''' This is the Begin half of the interface's asynchronous pair. It always throws
		''' NotImplementedException, and EditorBrowsable Never keeps it out of IntelliSense, so
		''' callers use CompleteTask instead. The same holds for every Begin member below.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginCompleteTask(request As CompleteTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginCompleteTask
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' This is the End half of the pair. It always throws NotImplementedException, so there is
		''' no IAsyncResult from this class for it to complete. The same holds for every End member
		''' below.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndCompleteTask(e As IAsyncResult) As CompleteTask.Response Implements IWorkflowService.EndCompleteTask
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Loads the open task user settings object.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks>
		''' </remarks>
		Public Overloads Function LoadOpenTasksUserSettings(ByVal request As LoadOpenTasksUserSettings.Request) As LoadOpenTasksUserSettings.Response Implements IWorkflowService.LoadOpenTasksUserSettings
			' Forwarded under the name "LoadOpenTasksUserSettings", taken from this method's own
			' name.
			Return Execute(Of LoadOpenTasksUserSettings.Request, LoadOpenTasksUserSettings.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadOpenTasksUserSettings(request As LoadOpenTasksUserSettings.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadOpenTasksUserSettings
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadOpenTasksUserSettings(e As IAsyncResult) As LoadOpenTasksUserSettings.Response Implements IWorkflowService.EndLoadOpenTasksUserSettings
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Saves the open task user settings name/value pair.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks>
		''' </remarks>
		Public Overloads Function SaveOpenTasksUserSettings(ByVal request As SaveOpenTasksUserSettings.Request) As SaveOpenTasksUserSettings.Response Implements IWorkflowService.SaveOpenTasksUserSettings
			' Forwarded under the name "SaveOpenTasksUserSettings". Renaming the method changes
			' the name sent.
			Return Execute(Of SaveOpenTasksUserSettings.Request, SaveOpenTasksUserSettings.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginSaveOpenTasksUserSettings(request As SaveOpenTasksUserSettings.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginSaveOpenTasksUserSettings
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndSaveOpenTasksUserSettings(e As IAsyncResult) As SaveOpenTasksUserSettings.Response Implements IWorkflowService.EndSaveOpenTasksUserSettings
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Deletes a workflow task.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks>
		''' </remarks>
		Public Overloads Function DeleteTask(ByVal request As DeleteTask.Request) As DeleteTask.Response Implements IWorkflowService.DeleteTask
			' Forwards a DeleteTask request as is. Whether the caller may delete is decided by
			' CanUserDeleteTask or CanDeleteTask, which are separate calls.
			Return Execute(Of DeleteTask.Request, DeleteTask.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginDeleteTask(request As DeleteTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginDeleteTask
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndDeleteTask(e As IAsyncResult) As DeleteTask.Response Implements IWorkflowService.EndDeleteTask
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Loads the task details for an existing workflow task.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks>
		''' </remarks>
		Public Overloads Function LoadTaskDetails(ByVal request As LoadTaskDetails.Request) As LoadTaskDetails.Response Implements IWorkflowService.LoadTaskDetails
			Return Execute(Of LoadTaskDetails.Request, LoadTaskDetails.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadTaskDetails(request As LoadTaskDetails.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadTaskDetails
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadTaskDetails(e As IAsyncResult) As LoadTaskDetails.Response Implements IWorkflowService.EndLoadTaskDetails
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Saves a workflow task.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks>
		''' </remarks>
		Public Overloads Function SaveTask(ByVal request As SaveTask.Request) As SaveTask.Response Implements IWorkflowService.SaveTask
			Return Execute(Of SaveTask.Request, SaveTask.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginSaveTask(request As SaveTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginSaveTask
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndSaveTask(e As IAsyncResult) As SaveTask.Response Implements IWorkflowService.EndSaveTask
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Transfers a workflow task.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks>
		''' </remarks>
		Public Overloads Function TransferTask(ByVal request As TransferTask.Request) As TransferTask.Response Implements IWorkflowService.TransferTask
			' Forwarded under the name "TransferTask". TransferPolicyTask and
			' TransferTaskToAgencyQueue are separate operations with their own request types.
			Return Execute(Of TransferTask.Request, TransferTask.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginTransferTask(request As TransferTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginTransferTask
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndTransferTask(e As IAsyncResult) As TransferTask.Response Implements IWorkflowService.EndTransferTask
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Transfers a workflow task to the agency queue.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks>
		''' </remarks>
		Public Overloads Function TransferTaskToAgencyQueue(request As TransferTaskToAgencyQueue.Request) As TransferTaskToAgencyQueue.Response Implements IWorkflowService.TransferTaskToAgencyQueue
			' Forwarded under the name "TransferTaskToAgencyQueue".
			Return Execute(Of TransferTaskToAgencyQueue.Request, TransferTaskToAgencyQueue.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginTransferTaskToAgencyQueue(request As TransferTaskToAgencyQueue.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginTransferTaskToAgencyQueue
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndTransferTaskToAgencyQueue(e As IAsyncResult) As TransferTaskToAgencyQueue.Response Implements IWorkflowService.EndTransferTaskToAgencyQueue
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Checks whether the user can delete a workflow task.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks>
		''' </remarks>
		Public Overloads Function CanUserDeleteTask(ByVal request As CanUserDeleteTask.Request) As CanUserDeleteTask.Response Implements IWorkflowService.CanUserDeleteTask
			' Forwarded under the name "CanUserDeleteTask". This is a separate operation from
			' CanDeleteTask, with its own request and response types.
			Return Execute(Of CanUserDeleteTask.Request, CanUserDeleteTask.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginCanUserDeleteTask(request As CanUserDeleteTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginCanUserDeleteTask
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndCanUserDeleteTask(e As IAsyncResult) As CanUserDeleteTask.Response Implements IWorkflowService.EndCanUserDeleteTask
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' This service loads the workflow information for a single policy.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks>
		''' </remarks>
		Public Overloads Function LoadPolicyTasks(ByVal request As LoadPolicyTasks.Request) As LoadPolicyTasks.Response Implements IWorkflowService.LoadPolicyTasks
			Return Execute(Of LoadPolicyTasks.Request, LoadPolicyTasks.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadPolicyTasks(request As LoadPolicyTasks.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadPolicyTasks
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadPolicyTasks(e As IAsyncResult) As LoadPolicyTasks.Response Implements IWorkflowService.EndLoadPolicyTasks
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' This service loads the workflow information for a single claim.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks>
		''' </remarks>
		Public Overloads Function LoadClaimTasks(ByVal request As LoadClaimTasks.Request) As LoadClaimTasks.Response Implements IWorkflowService.LoadClaimTasks
			Return Execute(Of LoadClaimTasks.Request, LoadClaimTasks.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadClaimTasks(request As LoadClaimTasks.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadClaimTasks
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadClaimTasks(e As IAsyncResult) As LoadClaimTasks.Response Implements IWorkflowService.EndLoadClaimTasks
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Transfers a workflow task.  Either saves them changes or transfers the task as requested.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks></remarks>
		Public Overloads Function TransferPolicyTask(ByVal request As TransferPolicyTask.Request) As TransferPolicyTask.Response Implements IWorkflowService.TransferPolicyTask
			' Forwarded under the name "TransferPolicyTask". The request type decides which
			' message contract is used, not the name.
			Return Execute(Of TransferPolicyTask.Request, TransferPolicyTask.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginTransferPolicyTask(request As TransferPolicyTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginTransferPolicyTask
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndTransferPolicyTask(e As IAsyncResult) As TransferPolicyTask.Response Implements IWorkflowService.EndTransferPolicyTask
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Loads all transferable queues.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks></remarks>
		Public Overloads Function GetValidTransferQueues(ByVal request As GetValidTransferQueues.Request) As GetValidTransferQueues.Response Implements IWorkflowService.GetValidTransferQueues
			Return Execute(Of GetValidTransferQueues.Request, GetValidTransferQueues.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginGetValidTransferQueues(request As GetValidTransferQueues.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginGetValidTransferQueues
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndGetValidTransferQueues(e As IAsyncResult) As GetValidTransferQueues.Response Implements IWorkflowService.EndGetValidTransferQueues
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Loads all transferable Users.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks></remarks>
		Public Overloads Function GetValidTransferUsers(ByVal request As GetValidTransferUsers.Request) As GetValidTransferUsers.Response Implements IWorkflowService.GetValidTransferUsers
			Return Execute(Of GetValidTransferUsers.Request, GetValidTransferUsers.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginGetValidTransferUsers(request As GetValidTransferUsers.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginGetValidTransferUsers
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndGetValidTransferUsers(e As IAsyncResult) As GetValidTransferUsers.Response Implements IWorkflowService.EndGetValidTransferUsers
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' This service loads all workflow tasks matching the specified parameters.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks></remarks>
		Public Overloads Function LoadWorkflowTasks(ByVal request As LoadWorkflowTasks.Request) As LoadWorkflowTasks.Response Implements IWorkflowService.LoadWorkflowTasks
			Return Execute(Of LoadWorkflowTasks.Request, LoadWorkflowTasks.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadWorkflowTasks(request As LoadWorkflowTasks.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadWorkflowTasks
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadWorkflowTasks(e As IAsyncResult) As LoadWorkflowTasks.Response Implements IWorkflowService.EndLoadWorkflowTasks
			Throw New NotImplementedException()
		End Function


		''' <summary>
		''' This service loads all workflow tasks matching the specified parameters.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks></remarks>
		Public Overloads Function LoadWorkflowTasksForMultipleUsersAndQueues(ByVal request As LoadWorkflowTasksForMultipleUsersAndQueues.Request) As LoadWorkflowTasksForMultipleUsersAndQueues.Response Implements IWorkflowService.LoadWorkflowTasksForMultipleUsersAndQueues
			' The summary matches LoadWorkflowTasks, but the operation name sent is
			' "LoadWorkflowTasksForMultipleUsersAndQueues" and the types differ, so the two are
			' not interchangeable.
			Return Execute(Of LoadWorkflowTasksForMultipleUsersAndQueues.Request, LoadWorkflowTasksForMultipleUsersAndQueues.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadWorkflowTasksForMultipleUsersAndQueues(request As LoadWorkflowTasksForMultipleUsersAndQueues.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadWorkflowTasksForMultipleUsersAndQueues
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadWorkflowTasksForMultipleUsersAndQueues(e As IAsyncResult) As LoadWorkflowTasksForMultipleUsersAndQueues.Response Implements IWorkflowService.EndLoadWorkflowTasksForMultipleUsersAndQueues
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' This service returns count matching the specified parameters for communication KPI metrics for tasks.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks></remarks>
		Public Overloads Function LoadMilestoneTypeKpiMetrics(ByVal request As LoadMilestoneTypeKpiMetrics.Request) As LoadMilestoneTypeKpiMetrics.Response Implements IWorkflowService.LoadMilestoneTypeKpiMetrics
			Return Execute(Of LoadMilestoneTypeKpiMetrics.Request, LoadMilestoneTypeKpiMetrics.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadMilestoneTypeKpiMetrics(request As LoadMilestoneTypeKpiMetrics.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadMilestoneTypeKpiMetrics
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadMilestoneTypeKpiMetrics(e As IAsyncResult) As LoadMilestoneTypeKpiMetrics.Response Implements IWorkflowService.EndLoadMilestoneTypeKpiMetrics
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Obsolete makes every call site outside this member produce a compiler warning. The call
		''' is still forwarded under the name "DoTests" like any other operation.
		''' </summary>
		<Obsolete("For Internal Use Only")>
		Public Overloads Function DoTests(ByVal request As DoTests.Request) As DoTests.Response Implements IWorkflowService.DoTests
			' Forwarded the same way as the public operations. Obsolete only warns at compile time
			' and does not block the call.
			Return Execute(Of DoTests.Request, DoTests.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginDoTests(request As DoTests.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginDoTests
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndDoTests(e As IAsyncResult) As DoTests.Response Implements IWorkflowService.EndDoTests
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Recurs a workflow task.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks>
		''' </remarks>
		Public Overloads Function RecurTask(ByVal request As RecurTask.Request) As RecurTask.Response Implements IWorkflowService.RecurTask
			Return Execute(Of RecurTask.Request, RecurTask.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginRecurTask(request As RecurTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginRecurTask
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndRecurTask(e As IAsyncResult) As RecurTask.Response Implements IWorkflowService.EndRecurTask
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Sets a task to urgent.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks>
		''' </remarks>
		Public Overloads Function SetUrgent(ByVal request As SetUrgent.Request) As SetUrgent.Response Implements IWorkflowService.SetUrgent
			Return Execute(Of SetUrgent.Request, SetUrgent.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginSetUrgent(request As SetUrgent.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginSetUrgent
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndSetUrgent(e As IAsyncResult) As SetUrgent.Response Implements IWorkflowService.EndSetUrgent
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Count the tasks for a particular ClientPolicyId.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		Public Function CountPolicyTasks(request As CountPolicyTasks.Request) As CountPolicyTasks.Response Implements IWorkflowService.CountPolicyTasks
			' Reflection.MethodBase here is the same GetCurrentMethod used elsewhere, so the name
			' sent is "CountPolicyTasks".
			Return Execute(Of CountPolicyTasks.Request, CountPolicyTasks.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginCountPolicyTasks(request As CountPolicyTasks.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginCountPolicyTasks
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndCountPolicyTasks(e As IAsyncResult) As CountPolicyTasks.Response Implements IWorkflowService.EndCountPolicyTasks
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Retrieve the WorkflowId by the given request parameters
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		Public Function GetWorkflowId(request As GetWorkflowId.Request) As GetWorkflowId.Response Implements IWorkflowService.GetWorkflowId
			' Forwarded under the name "GetWorkflowId".
			Return Execute(Of GetWorkflowId.Request, GetWorkflowId.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginGetWorkflowId(request As GetWorkflowId.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginGetWorkflowId
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndGetWorkflowId(e As IAsyncResult) As GetWorkflowId.Response Implements IWorkflowService.EndGetWorkflowId
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Returns True or False based on the User roles for the Task.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		Public Function CanDeleteTask(request As CanDeleteTask.Request) As CanDeleteTask.Response Implements IWorkflowService.CanDeleteTask
			' Forwarded under the name "CanDeleteTask". This is a separate operation from
			' CanUserDeleteTask.
			Return Execute(Of CanDeleteTask.Request, CanDeleteTask.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginCanDeleteTask(request As CanDeleteTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginCanDeleteTask
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndCanDeleteTask(e As IAsyncResult) As CanDeleteTask.Response Implements IWorkflowService.EndCanDeleteTask
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Returns if a user can view another users workflow depending on their roles and teams.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		Public Function CanViewOthersWorkflow(request As CanViewOthersWorkflow.Request) As CanViewOthersWorkflow.Response Implements IWorkflowService.CanViewOthersWorkflow
			Return Execute(Of CanViewOthersWorkflow.Request, CanViewOthersWorkflow.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginCanViewOthersWorkflow(request As CanViewOthersWorkflow.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginCanViewOthersWorkflow
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndCanViewOthersWorkflow(e As IAsyncResult) As CanViewOthersWorkflow.Response Implements IWorkflowService.EndCanViewOthersWorkflow
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Returns if a user can view their workflow depending on their roles.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		Public Function CanViewWorkflow(request As CanViewWorkflow.Request) As CanViewWorkflow.Response Implements IWorkflowService.CanViewWorkflow
			Return Execute(Of CanViewWorkflow.Request, CanViewWorkflow.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginCanViewWorkflow(request As CanViewWorkflow.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginCanViewWorkflow
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndCanViewWorkflow(e As IAsyncResult) As CanViewWorkflow.Response Implements IWorkflowService.EndCanViewWorkflow
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Deletes a workflow task.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		Public Overloads Function DeleteClaimTask(ByVal request As DeleteClaimTask.Request) As DeleteClaimTask.Response Implements IWorkflowService.DeleteClaimTask
			' The summary matches DeleteTask, but the operation name sent is "DeleteClaimTask"
			' with its own request and response types.
			Return Execute(Of DeleteClaimTask.Request, DeleteClaimTask.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginDeleteClaimTask(request As DeleteClaimTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginDeleteClaimTask
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndDeleteClaimTask(e As IAsyncResult) As DeleteClaimTask.Response Implements IWorkflowService.EndDeleteClaimTask
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Transfers a workflow task to another agency queue.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks>
		''' </remarks>
		Public Overloads Function SendToAgencyQueue(ByVal request As SendToAgencyQueue.Request) As SendToAgencyQueue.Response Implements IWorkflowService.SendToAgencyQueue
			' Forwarded under the name "SendToAgencyQueue". This is separate from
			' TransferTaskToAgencyQueue.
			Return Execute(Of SendToAgencyQueue.Request, SendToAgencyQueue.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginSendToAgencyQueue(request As SendToAgencyQueue.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginSendToAgencyQueue
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndSendToAgencyQueue(e As IAsyncResult) As SendToAgencyQueue.Response Implements IWorkflowService.EndSendToAgencyQueue
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' This service is used to create a workflow for a policy.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks></remarks>
		Public Overloads Function CreateWorkflowForPolicy(request As CreateWorkflowForPolicy.Request) As CreateWorkflowForPolicy.Response Implements IWorkflowService.CreateWorkflowForPolicy
			' Forwarded under the name "CreateWorkflowForPolicy".
			Return Execute(Of CreateWorkflowForPolicy.Request, CreateWorkflowForPolicy.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginCreateWorkflowForPolicy(request As CreateWorkflowForPolicy.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginCreateWorkflowForPolicy
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndCreateWorkflowForPolicy(e As IAsyncResult) As CreateWorkflowForPolicy.Response Implements IWorkflowService.EndCreateWorkflowForPolicy
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' This service is used to create a workflow for a client.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks></remarks>
		Public Overloads Function CreateWorkflowForClient(request As CreateWorkflowForClient.Request) As CreateWorkflowForClient.Response Implements IWorkflowService.CreateWorkflowForClient
			' Forwarded under the name "CreateWorkflowForClient".
			Return Execute(Of CreateWorkflowForClient.Request, CreateWorkflowForClient.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginCreateWorkflowForClient(request As CreateWorkflowForClient.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginCreateWorkflowForClient
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndCreateWorkflowForClient(e As IAsyncResult) As CreateWorkflowForClient.Response Implements IWorkflowService.EndCreateWorkflowForClient
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' This service is used to create a workflow for a claim. 
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks>
		''' </remarks>
		Public Overloads Function CreateWorkflowForClaims(request As CreateWorkflowForClaims.Request) As CreateWorkflowForClaims.Response Implements IWorkflowService.CreateWorkflowForClaims
			' The operation name sent is plural, "CreateWorkflowForClaims", because it follows the
			' method name.
			Return Execute(Of CreateWorkflowForClaims.Request, CreateWorkflowForClaims.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginCreateWorkflowForClaims(request As CreateWorkflowForClaims.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginCreateWorkflowForClaims
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndCreateWorkflowForClaims(e As IAsyncResult) As CreateWorkflowForClaims.Response Implements IWorkflowService.EndCreateWorkflowForClaims
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' This service is used to delete a workflow for a claim. 
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		Public Overloads Function DeleteWorkflowForClaims(ByVal request As DeleteWorkflowForClaims.Request) As DeleteWorkflowForClaims.Response Implements IWorkflowService.DeleteWorkflowForClaims
			' The operation name sent is "DeleteWorkflowForClaims", following the method name.
			Return Execute(Of DeleteWorkflowForClaims.Request, DeleteWorkflowForClaims.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginDeleteWorkflowForClaims(request As DeleteWorkflowForClaims.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginDeleteWorkflowForClaims
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndDeleteWorkflowForClaims(e As IAsyncResult) As DeleteWorkflowForClaims.Response Implements IWorkflowService.EndDeleteWorkflowForClaims
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Loads workflow queues.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		Public Overloads Function LoadWorkflowQueues(ByVal request As LoadWorkflowQueues.Request) As LoadWorkflowQueues.Response Implements IWorkflowService.LoadWorkflowQueues
			Return Execute(Of LoadWorkflowQueues.Request, LoadWorkflowQueues.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadWorkflowQueues(request As LoadWorkflowQueues.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadWorkflowQueues
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadWorkflowQueues(e As IAsyncResult) As LoadWorkflowQueues.Response Implements IWorkflowService.EndLoadWorkflowQueues
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' This service loads a views information for a task that needs to be granted Policy Access
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		Public Overloads Function LoadPolicyOrClaimInformation(request As LoadPolicyOrClaimInformation.Request) As LoadPolicyOrClaimInformation.Response Implements IWorkflowService.LoadPolicyOrClaimInformation
			Return Execute(Of LoadPolicyOrClaimInformation.Request, LoadPolicyOrClaimInformation.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadPolicyOrClaimInformation(request As LoadPolicyOrClaimInformation.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadPolicyOrClaimInformation
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadPolicyOrClaimInformation(e As IAsyncResult) As LoadPolicyOrClaimInformation.Response Implements IWorkflowService.EndLoadPolicyOrClaimInformation
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' This service approves pending submissions.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		Public Overloads Function ApproveUnderwritingTask(request As ApproveUnderwritingTask.Request) As ApproveUnderwritingTask.Response Implements IWorkflowService.ApproveUnderwritingTask
			Return Execute(Of ApproveUnderwritingTask.Request, ApproveUnderwritingTask.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginApproveUnderwritingTask(request As ApproveUnderwritingTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginApproveUnderwritingTask
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndApproveUnderwritingTask(e As IAsyncResult) As ApproveUnderwritingTask.Response Implements IWorkflowService.EndApproveUnderwritingTask
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' This service checks if a task has already beed deleted.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		Public Overloads Function IsTaskDeleted(ByVal request As IsTaskDeleted.Request) As IsTaskDeleted.Response Implements IWorkflowService.IsTaskDeleted
			Return Execute(Of IsTaskDeleted.Request, IsTaskDeleted.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginIsTaskDeleted(request As IsTaskDeleted.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginIsTaskDeleted
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndIsTaskDeleted(e As IAsyncResult) As IsTaskDeleted.Response Implements IWorkflowService.EndIsTaskDeleted
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' This service loads the workflow information for a single policy at this user level.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		Public Overloads Function LoadPolicyTasksAtThisLevel(request As LoadPolicyTasksAtThisLevel.Request) As LoadPolicyTasksAtThisLevel.Response Implements IWorkflowService.LoadPolicyTasksAtThisLevel
			' Forwarded under the name "LoadPolicyTasksAtThisLevel". This is separate from
			' LoadPolicyTasks.
			Return Execute(Of LoadPolicyTasksAtThisLevel.Request, LoadPolicyTasksAtThisLevel.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadPolicyTasksAtThisLevel(request As LoadPolicyTasksAtThisLevel.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadPolicyTasksAtThisLevel
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadPolicyTasksAtThisLevel(e As IAsyncResult) As LoadPolicyTasksAtThisLevel.Response Implements IWorkflowService.EndLoadPolicyTasksAtThisLevel
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Overridable, unlike most members here. A derived proxy can replace this call, and
		''' because the method also implements IWorkflowService.LoadToDoListAgencyList, calls made
		''' through the interface reach the override too. An override that calls MyBase still sends
		''' "LoadToDoListAgencyList", because GetCurrentMethod runs in this base method.
		''' </summary>
		Public Overridable Function LoadToDoListAgencyList(request As LoadToDoListAgencyList.Request) As LoadToDoListAgencyList.Response Implements IWorkflowService.LoadToDoListAgencyList
			Return Execute(Of LoadToDoListAgencyList.Request, LoadToDoListAgencyList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadToDoListAgencyList(request As LoadToDoListAgencyList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadToDoListAgencyList
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadToDoListAgencyList(e As IAsyncResult) As LoadToDoListAgencyList.Response Implements IWorkflowService.EndLoadToDoListAgencyList
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Overridable like LoadToDoListAgencyList. Interface calls reach any override, and a
		''' MyBase call still sends "LoadToDoListMyTasksList".
		''' </summary>
		Public Overridable Function LoadToDoListMyTasksList(request As LoadToDoListMyTasksList.Request) As LoadToDoListMyTasksList.Response Implements IWorkflowService.LoadToDoListMyTasksList
			Return Execute(Of LoadToDoListMyTasksList.Request, LoadToDoListMyTasksList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadToDoListMyTasksList(request As LoadToDoListMyTasksList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadToDoListMyTasksList
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadToDoListMyTasksList(e As IAsyncResult) As LoadToDoListMyTasksList.Response Implements IWorkflowService.EndLoadToDoListMyTasksList
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Overridable. Interface calls reach any override, and a MyBase call still sends
		''' "LoadToDoListPendingCancellations".
		''' </summary>
		Public Overridable Function LoadToDoListPendingCancellations(request As LoadToDoListPendingCancellations.Request) As LoadToDoListPendingCancellations.Response Implements IWorkflowService.LoadToDoListPendingCancellations
			Return Execute(Of LoadToDoListPendingCancellations.Request, LoadToDoListPendingCancellations.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadToDoListPendingCancellations(request As LoadToDoListPendingCancellations.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadToDoListPendingCancellations
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadToDoListPendingCancellations(e As IAsyncResult) As LoadToDoListPendingCancellations.Response Implements IWorkflowService.EndLoadToDoListPendingCancellations
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Overridable. Interface calls reach any override, and a MyBase call still sends
		''' "LoadToDoListPendingTransactions".
		''' </summary>
		Public Overridable Function LoadToDoListPendingTransactions(request As LoadToDoListPendingTransactions.Request) As LoadToDoListPendingTransactions.Response Implements IWorkflowService.LoadToDoListPendingTransactions
			Return Execute(Of LoadToDoListPendingTransactions.Request, LoadToDoListPendingTransactions.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadToDoListPendingTransactions(request As LoadToDoListPendingTransactions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadToDoListPendingTransactions
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadToDoListPendingTransactions(e As IAsyncResult) As LoadToDoListPendingTransactions.Response Implements IWorkflowService.EndLoadToDoListPendingTransactions
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Overridable. Interface calls reach any override, and a MyBase call still sends
		''' "LoadToDoListPrintErrors".
		''' </summary>
		Public Overridable Function LoadToDoListPrintErrors(request As LoadToDoListPrintErrors.Request) As LoadToDoListPrintErrors.Response Implements IWorkflowService.LoadToDoListPrintErrors
			Return Execute(Of LoadToDoListPrintErrors.Request, LoadToDoListPrintErrors.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadToDoListPrintErrors(request As LoadToDoListPrintErrors.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadToDoListPrintErrors
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadToDoListPrintErrors(e As IAsyncResult) As LoadToDoListPrintErrors.Response Implements IWorkflowService.EndLoadToDoListPrintErrors
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Overridable. Interface calls reach any override, and a MyBase call still sends
		''' "LoadToDoListPrintItems".
		''' </summary>
		Public Overridable Function LoadToDoListPrintItems(request As LoadToDoListPrintItems.Request) As LoadToDoListPrintItems.Response Implements IWorkflowService.LoadToDoListPrintItems
			Return Execute(Of LoadToDoListPrintItems.Request, LoadToDoListPrintItems.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadToDoListPrintItems(request As LoadToDoListPrintItems.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadToDoListPrintItems
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadToDoListPrintItems(e As IAsyncResult) As LoadToDoListPrintItems.Response Implements IWorkflowService.EndLoadToDoListPrintItems
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Overridable. Interface calls reach any override, and a MyBase call still sends
		''' "LoadToDoListQuotes".
		''' </summary>
		Public Overridable Function LoadToDoListQuotes(request As LoadToDoListQuotes.Request) As LoadToDoListQuotes.Response Implements IWorkflowService.LoadToDoListQuotes
			Return Execute(Of LoadToDoListQuotes.Request, LoadToDoListQuotes.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadToDoListQuotes(request As LoadToDoListQuotes.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadToDoListQuotes
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadToDoListQuotes(e As IAsyncResult) As LoadToDoListQuotes.Response Implements IWorkflowService.EndLoadToDoListQuotes
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Overridable. Interface calls reach any override, and a MyBase call still sends
		''' "LoadToDoListTransferredTasks".
		''' </summary>
		Public Overridable Function LoadToDoListTransferredTasks(request As LoadToDoListTransferredTasks.Request) As LoadToDoListTransferredTasks.Response Implements IWorkflowService.LoadToDoListTransferredTasks
			Return Execute(Of LoadToDoListTransferredTasks.Request, LoadToDoListTransferredTasks.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadToDoListTransferredTasks(request As LoadToDoListTransferredTasks.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadToDoListTransferredTasks
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadToDoListTransferredTasks(e As IAsyncResult) As LoadToDoListTransferredTasks.Response Implements IWorkflowService.EndLoadToDoListTransferredTasks
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Overridable. Interface calls reach any override, and a MyBase call still sends
		''' "LoadToDoListUnderwriterReview".
		''' </summary>
		Public Overridable Function LoadToDoListUnderwriterReview(request As LoadToDoListUnderwriterReview.Request) As LoadToDoListUnderwriterReview.Response Implements IWorkflowService.LoadToDoListUnderwriterReview
			Return Execute(Of LoadToDoListUnderwriterReview.Request, LoadToDoListUnderwriterReview.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadToDoListUnderwriterReview(request As LoadToDoListUnderwriterReview.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadToDoListUnderwriterReview
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadToDoListUnderwriterReview(e As IAsyncResult) As LoadToDoListUnderwriterReview.Response Implements IWorkflowService.EndLoadToDoListUnderwriterReview
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Overridable. This is a separate operation from DeleteTask and DeleteClaimTask, sent as
		''' "DeleteToDoListTask".
		''' </summary>
		Public Overridable Function DeleteToDoListTask(request As DeleteToDoListTask.Request) As DeleteToDoListTask.Response Implements IWorkflowService.DeleteToDoListTask
			Return Execute(Of DeleteToDoListTask.Request, DeleteToDoListTask.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginDeleteToDoListTask(request As DeleteToDoListTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginDeleteToDoListTask
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndDeleteToDoListTask(e As IAsyncResult) As DeleteToDoListTask.Response Implements IWorkflowService.EndDeleteToDoListTask
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Overridable. Interface calls reach any override, and a MyBase call still sends
		''' "LoadToDoListRescissionItems".
		''' </summary>
		Public Overridable Function LoadToDoListRescissionItems(request As LoadToDoListRescissionItems.Request) As LoadToDoListRescissionItems.Response Implements IWorkflowService.LoadToDoListRescissionItems
			Return Execute(Of LoadToDoListRescissionItems.Request, LoadToDoListRescissionItems.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadToDoListRescissionItems(request As LoadToDoListRescissionItems.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadToDoListRescissionItems
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadToDoListRescissionItems(e As IAsyncResult) As LoadToDoListRescissionItems.Response Implements IWorkflowService.EndLoadToDoListRescissionItems
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Overridable. Interface calls reach any override, and a MyBase call still sends
		''' "ShouldPolicyBeDenied".
		''' </summary>
		Public Overridable Function ShouldPolicyBeDenied(request As ShouldPolicyBeDenied.Request) As ShouldPolicyBeDenied.Response Implements IWorkflowService.ShouldPolicyBeDenied
			Return Execute(Of ShouldPolicyBeDenied.Request, ShouldPolicyBeDenied.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginShouldPolicyBeDenied(request As ShouldPolicyBeDenied.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginShouldPolicyBeDenied
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndShouldPolicyBeDenied(e As IAsyncResult) As ShouldPolicyBeDenied.Response Implements IWorkflowService.EndShouldPolicyBeDenied
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Checks if the current user has permission to reacquire this policy task
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		Public Function CanAcquirePolicyTask(request As CanAcquirePolicyTask.Request) As CanAcquirePolicyTask.Response Implements IWorkflowService.CanAcquirePolicyTask
			' Forwarded under the name "CanAcquirePolicyTask".
			Return Execute(Of CanAcquirePolicyTask.Request, CanAcquirePolicyTask.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginCanAcquirePolicyTask(request As CanAcquirePolicyTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginCanAcquirePolicyTask
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndCanAcquirePolicyTask(e As IAsyncResult) As CanAcquirePolicyTask.Response Implements IWorkflowService.EndCanAcquirePolicyTask
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' SaveWorkflowTypes - Saves the workflow types to WorkflowType table.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service</returns>
		''' <remarks></remarks>
		Public Function SaveWorkflowTypes(request As SaveWorkflowTypes.Request) As SaveWorkflowTypes.Response Implements IWorkflowService.SaveWorkflowTypes
			' Forwarded under the name "SaveWorkflowTypes".
			Return Execute(Of SaveWorkflowTypes.Request, SaveWorkflowTypes.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginSaveWorkflowTypes(request As SaveWorkflowTypes.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginSaveWorkflowTypes
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndSaveWorkflowTypes(e As IAsyncResult) As SaveWorkflowTypes.Response Implements IWorkflowService.EndSaveWorkflowTypes
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' GetMilestoneHistoryByWorkflowId - Returns all History By WorkflowId
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all History By WorkflowId</returns>
		''' <remarks></remarks>
		Public Function GetMilestoneHistoryByWorkflowId(request As GetMilestoneHistoryByWorkflowId.Request) As GetMilestoneHistoryByWorkflowId.Response Implements IWorkflowService.GetMilestoneHistoryByWorkflowId
			' Forwarded under the name "GetMilestoneHistoryByWorkflowId".
			Return Execute(Of GetMilestoneHistoryByWorkflowId.Request, GetMilestoneHistoryByWorkflowId.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginGetMilestoneHistoryByWorkflowId(request As GetMilestoneHistoryByWorkflowId.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginGetMilestoneHistoryByWorkflowId
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndGetMilestoneHistoryByWorkflowId(e As IAsyncResult) As GetMilestoneHistoryByWorkflowId.Response Implements IWorkflowService.EndGetMilestoneHistoryByWorkflowId
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' LoadTransactionWorkflow - Loads the workflow data associated with a transaction
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks></remarks>
		Public Function LoadTransactionWorkflowData(request As LoadTransactionWorkflowData.Request) As LoadTransactionWorkflowData.Response Implements IWorkflowService.LoadTransactionWorkflowData
			' The operation name sent is "LoadTransactionWorkflowData", the method name, not the
			' shorter name in the summary.
			Return Execute(Of LoadTransactionWorkflowData.Request, LoadTransactionWorkflowData.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadTransactionWorkflowData(request As LoadTransactionWorkflowData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadTransactionWorkflowData
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadTransactionWorkflowData(e As IAsyncResult) As LoadTransactionWorkflowData.Response Implements IWorkflowService.EndLoadTransactionWorkflowData
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Load the teams associated with the workflow
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		Public Function LoadWorkflowTeams(request As LoadWorkflowTeams.Request) As LoadWorkflowTeams.Response Implements IWorkflowService.LoadWorkflowTeams
			' Forwarded under the name "LoadWorkflowTeams".
			Return Execute(Of LoadWorkflowTeams.Request, LoadWorkflowTeams.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadWorkflowTeams(request As LoadWorkflowTeams.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadWorkflowTeams
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadWorkflowTeams(e As IAsyncResult) As LoadWorkflowTeams.Response Implements IWorkflowService.EndLoadWorkflowTeams
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Save the workflow teams
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		Public Function SaveWorkflowTeam(request As SaveWorkflowTeam.Request) As SaveWorkflowTeam.Response Implements IWorkflowService.SaveWorkflowTeam
			' The operation name sent is singular, "SaveWorkflowTeam", following the method name.
			Return Execute(Of SaveWorkflowTeam.Request, SaveWorkflowTeam.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginSaveWorkflowTeam(request As SaveWorkflowTeam.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginSaveWorkflowTeam
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndSaveWorkflowTeam(e As IAsyncResult) As SaveWorkflowTeam.Response Implements IWorkflowService.EndSaveWorkflowTeam
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Deletes a workflow team.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks>
		''' </remarks>
		Public Overloads Function DeleteWorkflowTeam(ByVal request As DeleteWorkflowTeam.Request) As DeleteWorkflowTeam.Response Implements IWorkflowService.DeleteWorkflowTeam
			' Forwarded under the name "DeleteWorkflowTeam".
			Return Execute(Of DeleteWorkflowTeam.Request, DeleteWorkflowTeam.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginDeleteWorkflowTeam(request As DeleteWorkflowTeam.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginDeleteWorkflowTeam
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndDeleteWorkflowTeam(e As IAsyncResult) As DeleteWorkflowTeam.Response Implements IWorkflowService.EndDeleteWorkflowTeam
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' This class declares no Begin or End members for this operation.
		''' </summary>
		Public Overloads Function AddWorkflowViewedRecord(request As AddWorkflowViewedRecord.Request) As AddWorkflowViewedRecord.Response Implements IWorkflowService.AddWorkflowViewedRecord
			' Unlike the other members, the operation name is a string literal. Renaming this
			' method leaves "AddWorkflowViewedRecord" unchanged, and renaming the operation means
			' editing this string.
			Return Execute(Of AddWorkflowViewedRecord.Request, AddWorkflowViewedRecord.Response)(request, "AddWorkflowViewedRecord")
		End Function

		''' <summary>
		''' Bypasses a form task.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service.</returns>
		''' <remarks>
		''' </remarks>
		Public Overloads Function BypassFormTask(ByVal request As BypassFormTask.Request) As BypassFormTask.Response Implements IWorkflowService.BypassFormTask
			' Forwarded under the name "BypassFormTask".
			Return Execute(Of BypassFormTask.Request, BypassFormTask.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginBypassFormTask(request As BypassFormTask.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginBypassFormTask
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndBypassFormTask(e As IAsyncResult) As BypassFormTask.Response Implements IWorkflowService.EndBypassFormTask
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' LoadWorkflowSubTypes - Loads the workflow types from WorkflowSubType table.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service</returns>
		''' <remarks></remarks>
		Public Function LoadWorkflowSubTypes(request As LoadWorkflowSubTypes.Request) As LoadWorkflowSubTypes.Response Implements IWorkflowService.LoadWorkflowSubTypes
			' Forwarded under the name "LoadWorkflowSubTypes".
			Return Execute(Of LoadWorkflowSubTypes.Request, LoadWorkflowSubTypes.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadWorkflowSubTypes(request As LoadWorkflowSubTypes.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginLoadWorkflowSubTypes
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadWorkflowSubTypes(e As IAsyncResult) As LoadWorkflowSubTypes.Response Implements IWorkflowService.EndLoadWorkflowSubTypes
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' SaveWorkflowSubTypes - Saves the workflow subtypes to WorkflowSubType table.
		''' </summary>
		''' <param name="request">The request containing all stateless data needed by the service to process the request.</param>
		''' <returns>The response containing all of the data returned by the service</returns>
		''' <remarks></remarks>
		Public Function SaveWorkflowSubTypes(request As SaveWorkflowSubTypes.Request) As SaveWorkflowSubTypes.Response Implements IWorkflowService.SaveWorkflowSubTypes
			' Forwarded under the name "SaveWorkflowSubTypes".
			Return Execute(Of SaveWorkflowSubTypes.Request, SaveWorkflowSubTypes.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginSaveWorkflowSubTypes(request As SaveWorkflowSubTypes.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWorkflowService.BeginSaveWorkflowSubTypes
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndSaveWorkflowSubTypes(e As IAsyncResult) As SaveWorkflowSubTypes.Response Implements IWorkflowService.EndSaveWorkflowSubTypes
			Throw New NotImplementedException()
		End Function

#End Region

	End Class


End Namespace
