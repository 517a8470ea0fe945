' Implements IScheduleRunnerService by forwarding each synchronous operation to the Execute helper
' inherited from ProxyBase. Each call hands over its typed request together with an operation
' name, and returns the typed response that Execute yields. GetBusinessObject gives the base class
' a way to resolve the contract type from fixed service, assembly and type strings through
' GetBusinessObjectInternal, passing the method name through unchanged. The class declares no
' fields, so it keeps no state of its own between calls. Operations are independent one-line
' forwards with no required order among them here.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.ScheduleRunnerService
Imports System.ServiceModel
Imports System.IdentityModel.Tokens
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Interfaces.BrokerService
Imports Diamond.Common.Utility
Imports System.Reflection
Imports System.ComponentModel

Namespace Global.Diamond.Common.Services.Proxies

    Public Class ScheduleRunnerServiceProxy

        Inherits ProxyBase
        Implements IScheduleRunnerService


        ''' <summary>
        ''' Of its input, only methodName varies from call to call. The service name, assembly name
        ''' and full type name are fixed literals, so every operation in this class resolves against
        ''' the same three strings. Editing any of them redirects all operations at once. The
        ''' generic argument ties the lookup to the IScheduleRunnerService contract.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(methodName As String) As Object
            'Moving this logic to use a generic proxy infrastructure
            Return GetBusinessObjectInternal(Of IScheduleRunnerService)("ScheduleRunnerService", "Diamond.Services", "Diamond.Services.ScheduleRunnerService", methodName)
        End Function

#Region "Latest Scheduler Methods"

#Region "LoadErrorLogJob"

        ''' <summary>
        ''' Loads the Error Log Job object with the passed in request
        ''' </summary>
        Public Function LoadErrorLogJob(request As LoadErrorLogJob.Request) As LoadErrorLogJob.Response Implements IScheduleRunnerService.LoadErrorLogJob
            ' Passes the request to Execute with the literal name "LoadErrorLogJob". The two type
            ' arguments fix the request and response types, so what Execute returns reaches the
            ' caller as a LoadErrorLogJob.Response. A literal name does not follow the method if
            ' it is renamed, unlike the GetCurrentMethod form used by many operations below.
            Return Me.Execute(Of LoadErrorLogJob.Request, LoadErrorLogJob.Response)(request, "LoadErrorLogJob")
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadErrorLogJob(request As LoadErrorLogJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginLoadErrorLogJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadErrorLogJob(e As IAsyncResult) As LoadErrorLogJob.Response Implements IScheduleRunnerService.EndLoadErrorLogJob
            Throw New NotImplementedException()
        End Function

#End Region

#Region "SaveErrorLogJob"

        ''' <summary>
        ''' Saves the Error Log Job object with the passed in request
        ''' </summary>
        Public Function SaveErrorLogJob(request As SaveErrorLogJob.Request) As SaveErrorLogJob.Response Implements IScheduleRunnerService.SaveErrorLogJob
            ' Counterpart of LoadErrorLogJob, also sent under a literal name, "SaveErrorLogJob".
            ' The request object is handed over as given: nothing here validates, copies or fills
            ' it. Whatever SaveErrorLogJob.Response Execute produces is returned directly, so any
            ' outcome of the save must be read from that response by the caller.
            Return Me.Execute(Of SaveErrorLogJob.Request, SaveErrorLogJob.Response)(request, "SaveErrorLogJob")
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveErrorLogJob(request As SaveErrorLogJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginSaveErrorLogJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveErrorLogJob(e As IAsyncResult) As SaveErrorLogJob.Response Implements IScheduleRunnerService.EndSaveErrorLogJob
            Throw New NotImplementedException()
        End Function

#End Region

#Region "DisableEnableAllSchedules"

        ''' <summary>
        ''' Enables the Schedule object with the passed in request
        ''' </summary>
        Public Function DisableEnableAllSchedules(request As DisableEnableAllSchedules.Request) As DisableEnableAllSchedules.Response Implements IScheduleRunnerService.DisableEnableAllSchedules
            ' MethodBase.GetCurrentMethod().Name evaluates to the enclosing method's name, here
            ' "DisableEnableAllSchedules". Execute therefore receives the same text a literal
            ' would supply. Renaming this method would change the operation name passed to Execute
            ' along with it, since the string is taken from the method itself at run time.
            Return Me.Execute(Of DisableEnableAllSchedules.Request, DisableEnableAllSchedules.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginDisableEnableAllSchedules(request As DisableEnableAllSchedules.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginDisableEnableAllSchedules
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndDisableEnableAllSchedules(e As IAsyncResult) As DisableEnableAllSchedules.Response Implements IScheduleRunnerService.EndDisableEnableAllSchedules
            Throw New NotImplementedException()
        End Function

#End Region


#Region "LoadJobList"

        ''' <summary>
        ''' Loads a job list that will be used to populate the job listview that is associated to a Schedule.
        ''' </summary>
        Public Function LoadJobList(request As LoadJobList.Request) As LoadJobList.Response Implements IScheduleRunnerService.LoadJobList
            ' The name "LoadJobList" is obtained by reflection, as in DisableEnableAllSchedules.
            ' The proxy adds no filtering, sorting or shaping of its own, so the job list inside
            ' LoadJobList.Response is exactly what Execute returns.
            Return Me.Execute(Of LoadJobList.Request, LoadJobList.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadJobList(request As LoadJobList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginLoadJobList
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadJobList(e As IAsyncResult) As LoadJobList.Response Implements IScheduleRunnerService.EndLoadJobList
            Throw New NotImplementedException()
        End Function

#End Region

#Region "DeleteJob"

        ''' <summary>
        ''' Deletes a Job object with the passed in request
        ''' </summary>
        Public Function DeleteJob(request As DeleteJob.Request) As DeleteJob.Response Implements IScheduleRunnerService.DeleteJob
            ' Same forwarding as the other operations: GetCurrentMethod().Name yields "DeleteJob".
            ' The DeleteJob.Response from Execute goes straight to the caller, with no inspection
            ' of its contents here. Reporting whether the delete took effect therefore rests
            ' entirely on Execute and the response object.
            Return Me.Execute(Of DeleteJob.Request, DeleteJob.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginDeleteJob(request As DeleteJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginDeleteJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndDeleteJob(e As IAsyncResult) As DeleteJob.Response Implements IScheduleRunnerService.EndDeleteJob
            Throw New NotImplementedException()
        End Function

#End Region

#Region "DeleteSchedule"

        ''' <summary>
        ''' Deletes a Schedule object with the passed in request
        ''' </summary>
        Public Function DeleteSchedule(request As DeleteSchedule.Request) As DeleteSchedule.Response Implements IScheduleRunnerService.DeleteSchedule
            ' Reflection gives the name "DeleteSchedule". This uses its own request and response
            ' pair, separate from DeleteJob's. A caller removing a schedule must build a
            ' DeleteSchedule.Request rather than reuse a job deletion request; the generic
            ' arguments would reject a mismatch at compile time.
            Return Me.Execute(Of DeleteSchedule.Request, DeleteSchedule.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginDeleteSchedule(request As DeleteSchedule.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginDeleteSchedule
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndDeleteSchedule(e As IAsyncResult) As DeleteSchedule.Response Implements IScheduleRunnerService.EndDeleteSchedule
            Throw New NotImplementedException()
        End Function

#End Region

#Region "LoadEopJob"

        ''' <summary>
        ''' Loads the EOP Job object with the passed in request
        ''' </summary>
        Public Function LoadEopJob(request As LoadEopJob.Request) As LoadEopJob.Response Implements IScheduleRunnerService.LoadEopJob
            ' Forwards under the reflected name "LoadEopJob". Its save counterpart, SaveEopJob
            ' further down, uses the same reflection form, so both names track their method names.
            ' The acronym is kept exactly as it appears in the method and message type names.
            Return Me.Execute(Of LoadEopJob.Request, LoadEopJob.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadEopJob(request As LoadEopJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginLoadEopJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadEopJob(e As IAsyncResult) As LoadEopJob.Response Implements IScheduleRunnerService.EndLoadEopJob
            Throw New NotImplementedException()
        End Function

#End Region

#Region "LoadGenericExeJob"

        ''' <summary>
        ''' Loads the Generic Exe Job object with the passed in request
        ''' </summary>
        Public Function LoadGenericExeJob(request As LoadGenericExeJob.Request) As LoadGenericExeJob.Response Implements IScheduleRunnerService.LoadGenericExeJob
            ' Forwards under the reflected name "LoadGenericExeJob". It is paired with
            ' SaveGenericExeJob below. The load and save members use distinct message types, so a
            ' loaded response is not itself a save request and must be converted by the caller
            ' before saving.
            Return Me.Execute(Of LoadGenericExeJob.Request, LoadGenericExeJob.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadGenericExeJob(request As LoadGenericExeJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginLoadGenericExeJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadGenericExeJob(e As IAsyncResult) As LoadGenericExeJob.Response Implements IScheduleRunnerService.EndLoadGenericExeJob
            Throw New NotImplementedException()
        End Function

#End Region

#Region "LoadRenewalJob"

        ''' <summary>
        ''' Loads the Renewal Job object with the passed in request
        ''' </summary>
        Public Function LoadRenewalJob(request As LoadRenewalJob.Request) As LoadRenewalJob.Response Implements IScheduleRunnerService.LoadRenewalJob
            ' Forwards under the reflected name "LoadRenewalJob", matching the reflection form
            ' used by its save counterpart, SaveRenewalJob. The response type is
            ' LoadRenewalJob.Response, returned as Execute produces it.
            Return Me.Execute(Of LoadRenewalJob.Request, LoadRenewalJob.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadRenewalJob(request As LoadRenewalJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginLoadRenewalJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadRenewalJob(e As IAsyncResult) As LoadRenewalJob.Response Implements IScheduleRunnerService.EndLoadRenewalJob
            Throw New NotImplementedException()
        End Function

#End Region

#Region "LoadRenewalCSLAs"
        Public Function LoadRenewalCSLAs(request As LoadRenewalCSLAs.Request) As LoadRenewalCSLAs.Response Implements IScheduleRunnerService.LoadRenewalCSLAs
            ' GetCurrentMethod().Name yields "LoadRenewalCSLAs", which is passed to Execute
            ' together with the request. The generic arguments bind this call to the
            ' LoadRenewalCSLAs message types declared under the ScheduleRunnerService messages
            ' namespace imported at the top.
            Return Me.Execute(Of LoadRenewalCSLAs.Request, LoadRenewalCSLAs.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadRenewalCSLAs(request As LoadRenewalCSLAs.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginLoadRenewalCSLAs
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadRenewalCSLAs(e As IAsyncResult) As LoadRenewalCSLAs.Response Implements IScheduleRunnerService.EndLoadRenewalCSLAs
            Throw New NotImplementedException()
        End Function

#End Region

#Region "LoadSchedule"

        ''' <summary>
        ''' Loads the Schedule object with the passed in request
        ''' </summary>
        Public Function LoadSchedule(request As LoadSchedule.Request) As LoadSchedule.Response Implements IScheduleRunnerService.LoadSchedule
            ' Forwards under the reflected name "LoadSchedule". It returns the single-schedule
            ' response, as opposed to LoadScheduleList below, which has its own request and
            ' response types and its own operation name.
            Return Me.Execute(Of LoadSchedule.Request, LoadSchedule.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadSchedule(request As LoadSchedule.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginLoadSchedule
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadSchedule(e As IAsyncResult) As LoadSchedule.Response Implements IScheduleRunnerService.EndLoadSchedule
            Throw New NotImplementedException()
        End Function
#End Region

#Region "LoadScheduleList"

        ''' <summary>
        ''' Loads the Schedule List object with the passed in request
        ''' </summary>
        Public Function LoadScheduleList(request As LoadScheduleList.Request) As LoadScheduleList.Response Implements IScheduleRunnerService.LoadScheduleList
            ' Forwards under the reflected name "LoadScheduleList". The list comes back inside
            ' LoadScheduleList.Response exactly as Execute returns it. An empty or missing list is
            ' passed through to the caller unchanged, since nothing here inspects the response.
            Return Me.Execute(Of LoadScheduleList.Request, LoadScheduleList.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadScheduleList(request As LoadScheduleList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginLoadScheduleList
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadScheduleList(e As IAsyncResult) As LoadScheduleList.Response Implements IScheduleRunnerService.EndLoadScheduleList
            Throw New NotImplementedException()
        End Function
#End Region

#Region "SaveSchedule"

        ''' <summary>
        ''' Saves the Schedule object with the passed in request
        ''' </summary>
        Public Function SaveSchedule(request As SaveSchedule.Request) As SaveSchedule.Response Implements IScheduleRunnerService.SaveSchedule
            ' Forwards under the reflected name "SaveSchedule". SaveSchedule and UpdateSchedule
            ' reach Execute under different names and with different request types. A caller must
            ' build the request type matching the operation it intends; one cannot stand in for
            ' the other.
            Return Me.Execute(Of SaveSchedule.Request, SaveSchedule.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveSchedule(request As SaveSchedule.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginSaveSchedule
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveSchedule(e As IAsyncResult) As SaveSchedule.Response Implements IScheduleRunnerService.EndSaveSchedule
            Throw New NotImplementedException()
        End Function

#End Region

#Region "UpdateSchedule"

        ''' <summary>
        ''' Updates the Schedule object with the passed in request
        ''' </summary>
        Public Function UpdateSchedule(request As UpdateSchedule.Request) As UpdateSchedule.Response Implements IScheduleRunnerService.UpdateSchedule
            ' Forwards under the reflected name "UpdateSchedule". As with every operation in this
            ' class, the request object is passed along without modification, and the typed
            ' response is returned without being inspected.
            Return Me.Execute(Of UpdateSchedule.Request, UpdateSchedule.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginUpdateSchedule(request As UpdateSchedule.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginUpdateSchedule
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndUpdateSchedule(e As IAsyncResult) As UpdateSchedule.Response Implements IScheduleRunnerService.EndUpdateSchedule
            Throw New NotImplementedException()
        End Function

#End Region

#Region "ProcessSchedule"

        ''' <summary>
        ''' Processes the Schedule with the passed in request
        ''' </summary>
        Public Function ProcessSchedule(request As ProcessSchedule.Request) As ProcessSchedule.Response Implements IScheduleRunnerService.ProcessSchedule
            ' Unlike its neighbours, this uses the literal "ProcessSchedule" rather than
            ' reflection. The text is identical to the method's name, so both forms send the same
            ' name today. Only the literal stays fixed if the method is renamed.
            Return Me.Execute(Of ProcessSchedule.Request, ProcessSchedule.Response)(request, "ProcessSchedule")
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginProcessSchedule(request As ProcessSchedule.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginProcessSchedule
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndProcessSchedule(e As IAsyncResult) As ProcessSchedule.Response Implements IScheduleRunnerService.EndProcessSchedule
            Throw New NotImplementedException()
        End Function

#End Region

#Region "RunScheduledJobs"

        ''' <summary>
        ''' Starts loading the Schedules that will be processed in the runner service.
        ''' </summary>
        Public Function RunScheduledJobs(request As RunScheduledJobs.Request) As RunScheduledJobs.Response Implements IScheduleRunnerService.RunScheduledJobs
            ' Forwards under the reflected name "RunScheduledJobs". The call is synchronous: this
            ' method returns only once Execute has produced a RunScheduledJobs.Response, and it
            ' performs no threading of its own.
            Return Me.Execute(Of RunScheduledJobs.Request, RunScheduledJobs.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginRunScheduledJobs(request As RunScheduledJobs.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginRunScheduledJobs
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndRunScheduledJobs(e As IAsyncResult) As RunScheduledJobs.Response Implements IScheduleRunnerService.EndRunScheduledJobs
            Throw New NotImplementedException()
        End Function

#End Region

#Region "LoadExecutionLogRecords"

        ''' <summary>
        ''' Loads Execution Log Records
        ''' </summary>
        <OperationContract()>
        Public Function LoadExecutionLogRecords(request As LoadExecutionLogRecords.Request) As LoadExecutionLogRecords.Response Implements IScheduleRunnerService.LoadExecutionLogRecords
            ' Carries an OperationContract attribute from System.ServiceModel, which no other
            ' method in this class has. The body forwards like the rest, using the literal
            ' "LoadExecutionLogRecords" as the operation name and returning the typed response
            ' from Execute.
            Return Me.Execute(Of LoadExecutionLogRecords.Request, LoadExecutionLogRecords.Response)(request, "LoadExecutionLogRecords")
        End Function

#End Region

#Region "SaveEopJob"

        Public Function SaveEopJob(request As SaveEopJob.Request) As SaveEopJob.Response Implements IScheduleRunnerService.SaveEopJob
            ' Forwards under the reflected name "SaveEopJob". It mirrors LoadEopJob: same naming
            ' form, with its own SaveEopJob request and response types.
            Return Me.Execute(Of SaveEopJob.Request, SaveEopJob.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveEopJob(request As SaveEopJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginSaveEopJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveEopJob(e As IAsyncResult) As SaveEopJob.Response Implements IScheduleRunnerService.EndSaveEopJob
            Throw New NotImplementedException()
        End Function
#End Region

#Region "SaveRenewalJob"

        Public Function SaveRenewalJob(request As SaveRenewalJob.Request) As SaveRenewalJob.Response Implements IScheduleRunnerService.SaveRenewalJob
            ' Forwards under the reflected name "SaveRenewalJob", mirroring LoadRenewalJob.
            ' Whatever the service reports about the save comes back only through
            ' SaveRenewalJob.Response.
            Return Me.Execute(Of SaveRenewalJob.Request, SaveRenewalJob.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveRenewalJob(request As SaveRenewalJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginSaveRenewalJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveRenewalJob(e As IAsyncResult) As SaveRenewalJob.Response Implements IScheduleRunnerService.EndSaveRenewalJob
            Throw New NotImplementedException()
        End Function

#End Region

#Region "SaveGenericExeJob"

        Public Function SaveGenericExeJob(request As SaveGenericExeJob.Request) As SaveGenericExeJob.Response Implements IScheduleRunnerService.SaveGenericExeJob
            ' Forwards under the reflected name "SaveGenericExeJob", pairing with
            ' LoadGenericExeJob. This is the last operation in the class that derives its name by
            ' reflection; every later one passes a literal.
            Return Me.Execute(Of SaveGenericExeJob.Request, SaveGenericExeJob.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveGenericExeJob(request As SaveGenericExeJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginSaveGenericExeJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveGenericExeJob(e As IAsyncResult) As SaveGenericExeJob.Response Implements IScheduleRunnerService.EndSaveGenericExeJob
            Throw New NotImplementedException()
        End Function

#End Region

#Region "SavePolicyExtractJob"

        Public Function SavePolicyExtractJob(request As SavePolicyExtractJob.Request) As SavePolicyExtractJob.Response Implements IScheduleRunnerService.SavePolicyExtractJob
            ' From here on, each operation passes its name as a literal string matching the method
            ' name, here "SavePolicyExtractJob". A typo in such a literal would not be caught at
            ' compile time, whereas the reflection form cannot drift from the method name.
            Return Me.Execute(Of SavePolicyExtractJob.Request, SavePolicyExtractJob.Response)(request, "SavePolicyExtractJob")
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSavePolicyExtractJob(request As SavePolicyExtractJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginSavePolicyExtractJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSavePolicyExtractJob(e As IAsyncResult) As SavePolicyExtractJob.Response Implements IScheduleRunnerService.EndSavePolicyExtractJob
            Throw New NotImplementedException()
        End Function

#End Region

#Region "LoadPolicyExtractJob"

        Public Function LoadPolicyExtractJob(request As LoadPolicyExtractJob.Request) As LoadPolicyExtractJob.Response Implements IScheduleRunnerService.LoadPolicyExtractJob
            ' Forwards under the literal "LoadPolicyExtractJob", the load counterpart of
            ' SavePolicyExtractJob, and returns LoadPolicyExtractJob.Response directly from
            ' Execute.
            Return Me.Execute(Of LoadPolicyExtractJob.Request, LoadPolicyExtractJob.Response)(request, "LoadPolicyExtractJob")
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadPolicyExtractJob(request As LoadPolicyExtractJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginLoadPolicyExtractJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadPolicyExtractJob(e As IAsyncResult) As LoadPolicyExtractJob.Response Implements IScheduleRunnerService.EndLoadPolicyExtractJob
            Throw New NotImplementedException()
        End Function
#End Region

#Region "SaveDataTransferJob"

        Public Function SaveDataTransferJob(request As SaveDataTransferJob.Request) As SaveDataTransferJob.Response Implements IScheduleRunnerService.SaveDataTransferJob
            ' Forwards under the literal "SaveDataTransferJob". The request type fixes the shape
            ' of what can be saved, and this proxy adds no fields or defaults to it.
            Return Me.Execute(Of SaveDataTransferJob.Request, SaveDataTransferJob.Response)(request, "SaveDataTransferJob")
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveDataTransferJob(request As SaveDataTransferJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginSaveDataTransferJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveDataTransferJob(e As IAsyncResult) As SaveDataTransferJob.Response Implements IScheduleRunnerService.EndSaveDataTransferJob
            Throw New NotImplementedException()
        End Function

#End Region

#Region "LoadDataTransferJob"

        Public Function LoadDataTransferJob(request As LoadDataTransferJob.Request) As LoadDataTransferJob.Response Implements IScheduleRunnerService.LoadDataTransferJob
            ' Forwards under the literal "LoadDataTransferJob", pairing with SaveDataTransferJob
            ' above. The response is returned exactly as Execute yields it.
            Return Me.Execute(Of LoadDataTransferJob.Request, LoadDataTransferJob.Response)(request, "LoadDataTransferJob")
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadDataTransferJob(request As LoadDataTransferJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginLoadDataTransferJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadDataTransferJob(e As IAsyncResult) As LoadDataTransferJob.Response Implements IScheduleRunnerService.EndLoadDataTransferJob
            Throw New NotImplementedException()
        End Function

#End Region

#Region "SaveWebRequestJob"

        Public Function SaveWebRequestJob(request As SaveWebRequestJob.Request) As SaveWebRequestJob.Response Implements IScheduleRunnerService.SaveWebRequestJob
            ' Forwards under the literal "SaveWebRequestJob". As elsewhere, the request is handed
            ' to Execute untouched, and the typed SaveWebRequestJob.Response is the only channel
            ' for results.
            Return Me.Execute(Of SaveWebRequestJob.Request, SaveWebRequestJob.Response)(request, "SaveWebRequestJob")
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveWebRequestJob(request As SaveWebRequestJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginSaveWebRequestJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveWebRequestJob(e As IAsyncResult) As SaveWebRequestJob.Response Implements IScheduleRunnerService.EndSaveWebRequestJob
            Throw New NotImplementedException()
        End Function

#End Region

#Region "LoadWebRequestJob"

        Public Function LoadWebRequestJob(request As LoadWebRequestJob.Request) As LoadWebRequestJob.Response Implements IScheduleRunnerService.LoadWebRequestJob
            ' Forwards under the literal "LoadWebRequestJob", the load half of the web request job
            ' pair. It has the same single-line forwarding shape as every other synchronous
            ' operation here.
            Return Me.Execute(Of LoadWebRequestJob.Request, LoadWebRequestJob.Response)(request, "LoadWebRequestJob")
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadWebRequestJob(request As LoadWebRequestJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginLoadWebRequestJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadWebRequestJob(e As IAsyncResult) As LoadWebRequestJob.Response Implements IScheduleRunnerService.EndLoadWebRequestJob
            Throw New NotImplementedException()
        End Function

#End Region


#Region "LoadSQLServerJob"
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadSQLServerJob(request As LoadSQLServerJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginLoadSQLServerJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadSQLServerJob(e As IAsyncResult) As LoadSQLServerJob.Response Implements IScheduleRunnerService.EndLoadSQLServerJob
            Throw New NotImplementedException()
        End Function

        Public Function LoadSQLServerJob(request As LoadSQLServerJob.Request) As LoadSQLServerJob.Response Implements IScheduleRunnerService.LoadSQLServerJob
            ' Forwards under the literal "LoadSQLServerJob". In this region the synchronous method
            ' follows its Begin and End members; order of members within a class has no effect on
            ' behaviour.
            Return Me.Execute(Of LoadSQLServerJob.Request, LoadSQLServerJob.Response)(request, "LoadSQLServerJob")
        End Function
#End Region
#Region "SaveSQLServerJob"

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveSQLServerJob(request As SaveSQLServerJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginSaveSQLServerJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveSQLServerJob(e As IAsyncResult) As SaveSQLServerJob.Response Implements IScheduleRunnerService.EndSaveSQLServerJob
            Throw New NotImplementedException()
        End Function

        Public Function SaveSQLServerJob(request As SaveSQLServerJob.Request) As SaveSQLServerJob.Response Implements IScheduleRunnerService.SaveSQLServerJob
            ' Forwards under the literal "SaveSQLServerJob", pairing with LoadSQLServerJob. The
            ' request and response types are the SaveSQLServerJob messages.
            Return Me.Execute(Of SaveSQLServerJob.Request, SaveSQLServerJob.Response)(request, "SaveSQLServerJob")
        End Function

#End Region

#Region "LoadSQLServerAgentJobList"
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadSQLServerAgentJobList(request As LoadSQLServerAgentJobList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginLoadSQLServerAgentJobList
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadSQLServerAgentJobList(e As IAsyncResult) As LoadSQLServerAgentJobList.Response Implements IScheduleRunnerService.EndLoadSQLServerAgentJobList
            Throw New NotImplementedException()
        End Function

        Public Function LoadSQLServerAgentJobList(request As LoadSQLServerAgentJobList.Request) As LoadSQLServerAgentJobList.Response Implements IScheduleRunnerService.LoadSQLServerAgentJobList
            ' Forwards under the literal "LoadSQLServerAgentJobList". It returns a list response
            ' distinct from LoadJobList's, with its own request type and operation name.
            Return Me.Execute(Of LoadSQLServerAgentJobList.Request, LoadSQLServerAgentJobList.Response)(request, "LoadSQLServerAgentJobList")
        End Function
#End Region

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadJob(request As LoadJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginLoadJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveJob(request As SaveJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IScheduleRunnerService.BeginSaveJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadJob(e As IAsyncResult) As LoadJob.Response Implements IScheduleRunnerService.EndLoadJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveJob(e As IAsyncResult) As SaveJob.Response Implements IScheduleRunnerService.EndSaveJob
            Throw New NotImplementedException()
        End Function

        Public Function LoadJob(request As LoadJob.Request) As LoadJob.Response Implements IScheduleRunnerService.LoadJob
            ' Forwards under the literal "LoadJob". This uses the LoadJob message types, separate
            ' from the type-specific loads above such as LoadEopJob or LoadRenewalJob. The caller
            ' chooses the operation by the request type it builds.
            Return Me.Execute(Of LoadJob.Request, LoadJob.Response)(request, "LoadJob")
        End Function

        Public Function SaveJob(request As SaveJob.Request) As SaveJob.Response Implements IScheduleRunnerService.SaveJob
            ' Forwards under the literal "SaveJob", the save half of the LoadJob pair. The
            ' SaveJob.Response from Execute is returned directly to the caller.
            Return Me.Execute(Of SaveJob.Request, SaveJob.Response)(request, "SaveJob")
        End Function

#End Region

    End Class

End Namespace
