' Declares the WCF contract for a service whose operations are named for loading, saving, updating
' and deleting schedules and several kinds of jobs, for listing jobs and schedules, for enabling
' or disabling all schedules, and for running or processing them. Every operation takes one
' Request object and returns one Response object, both nested under a per-operation type in the
' ScheduleRunnerService message namespace. Each operation except the last is declared three times:
' a blocking method plus a Begin/End pair, which WCF merges into a single operation on the wire. A
' caller using the pair passes the IAsyncResult from Begin to the matching End to obtain the
' Response.
Option Strict On
Option Explicit On
Option Infer On

Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports System.Security.Permissions
Imports ScheduleRunnerMessages = Diamond.Common.Services.Messages.ScheduleRunnerService

Namespace Global.Diamond.Common.Services.Interfaces

''' <summary>
''' DataContractFormat makes WCF serialize every Request and Response type below with the
''' DataContractSerializer, so those types must be serializable by it. The interface also inherits
''' every member of IServiceBaseWithIDisposable.
''' </summary>
<ServiceContract(), DataContractFormat()>
Public Interface IScheduleRunnerService
    Inherits IServiceBaseWithIDisposable

    ''' <summary>
    ''' This is the blocking form: it returns only once the DeleteJob.Response is available. All
    ''' inputs travel in one Request object, so adding an input changes the message type rather than
    ''' this signature.
    ''' </summary>
    <OperationContract()>
    Function DeleteJob(ByVal request As ScheduleRunnerMessages.DeleteJob.Request) As ScheduleRunnerMessages.DeleteJob.Response

    ''' <summary>
    ''' The callback runs when the operation completes. The [object] argument is the caller's state
    ''' and comes back as AsyncState on the returned IAsyncResult; the brackets are needed because
    ''' Object is a keyword.
    ''' </summary>
    <OperationContract(AsyncPattern:=True)>
    Function BeginDeleteJob(ByVal request As ScheduleRunnerMessages.DeleteJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    ''' <summary>
    ''' WCF finds this method by its name, End plus the operation name, rather than by an attribute.
    ''' Renaming it or its Begin partner without the other leaves the pair unmatched when the
    ''' contract is loaded.
    ''' </summary>
    Function EndDeleteJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.DeleteJob.Response

    ''' <summary>
    ''' The blocking and asynchronous forms share one operation name, so the Request and Response
    ''' types must match exactly across all three LoadJobList signatures.
    ''' </summary>
    <OperationContract()>
    Function LoadJobList(ByVal request As ScheduleRunnerMessages.LoadJobList.Request) As ScheduleRunnerMessages.LoadJobList.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadJobList(ByVal request As ScheduleRunnerMessages.LoadJobList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    ''' <summary>
    ''' Exceptions or faults raised by the operation surface when End is called, not when Begin
    ''' returns, so error handling for the asynchronous path belongs around this call.
    ''' </summary>
    Function EndLoadJobList(ByVal e As IAsyncResult) As ScheduleRunnerMessages.LoadJobList.Response

    ''' <summary>
    ''' A single operation covers both disabling and enabling all schedules; which one happens is
    ''' decided by the Request content, not by separate methods.
    ''' </summary>
    <OperationContract()>
    Function DisableEnableAllSchedules(ByVal request As ScheduleRunnerMessages.DisableEnableAllSchedules.Request) As ScheduleRunnerMessages.DisableEnableAllSchedules.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginDisableEnableAllSchedules(ByVal request As ScheduleRunnerMessages.DisableEnableAllSchedules.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndDisableEnableAllSchedules(ByVal e As IAsyncResult) As ScheduleRunnerMessages.DisableEnableAllSchedules.Response

    ''' <summary>
    ''' A blocking call holds the calling thread until the Response arrives. BeginRunScheduledJobs
    ''' lets a caller start the operation and carry on, collecting the result later.
    ''' </summary>
    <OperationContract()>
    Function RunScheduledJobs(ByVal request As ScheduleRunnerMessages.RunScheduledJobs.Request) As ScheduleRunnerMessages.RunScheduledJobs.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginRunScheduledJobs(ByVal request As ScheduleRunnerMessages.RunScheduledJobs.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    ''' <summary>
    ''' If the operation has not finished, this call blocks until the Response arrives. Each
    ''' IAsyncResult is meant to be ended once.
    ''' </summary>
    Function EndRunScheduledJobs(ByVal e As IAsyncResult) As ScheduleRunnerMessages.RunScheduledJobs.Response

    ''' <summary>
    ''' Schedules and jobs each have their own delete operation with distinct message types, so a
    ''' DeleteSchedule.Request cannot be sent to DeleteJob or the reverse.
    ''' </summary>
    <OperationContract()>
    Function DeleteSchedule(ByVal request As ScheduleRunnerMessages.DeleteSchedule.Request) As ScheduleRunnerMessages.DeleteSchedule.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginDeleteSchedule(ByVal request As ScheduleRunnerMessages.DeleteSchedule.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndDeleteSchedule(ByVal e As IAsyncResult) As ScheduleRunnerMessages.DeleteSchedule.Response

    ''' <summary>
    ''' This returns a single schedule in its Response. LoadScheduleList below is a separate
    ''' operation with its own message types for fetching many.
    ''' </summary>
    <OperationContract()>
    Function LoadSchedule(ByVal request As ScheduleRunnerMessages.LoadSchedule.Request) As ScheduleRunnerMessages.LoadSchedule.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadSchedule(ByVal request As ScheduleRunnerMessages.LoadSchedule.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLoadSchedule(ByVal e As IAsyncResult) As ScheduleRunnerMessages.LoadSchedule.Response

    ''' <summary>
    ''' Listing schedules is a distinct operation from loading one. Its Request and Response shapes
    ''' are defined independently of LoadSchedule.
    ''' </summary>
    <OperationContract()>
    Function LoadScheduleList(ByVal request As ScheduleRunnerMessages.LoadScheduleList.Request) As ScheduleRunnerMessages.LoadScheduleList.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadScheduleList(ByVal request As ScheduleRunnerMessages.LoadScheduleList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLoadScheduleList(ByVal e As IAsyncResult) As ScheduleRunnerMessages.LoadScheduleList.Response

    ''' <summary>
    ''' Saving and updating a schedule are separate contract operations, so a client picks the
    ''' operation rather than setting a mode flag on one shared request.
    ''' </summary>
    <OperationContract()>
    Function SaveSchedule(ByVal request As ScheduleRunnerMessages.SaveSchedule.Request) As ScheduleRunnerMessages.SaveSchedule.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveSchedule(ByVal request As ScheduleRunnerMessages.SaveSchedule.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndSaveSchedule(ByVal e As IAsyncResult) As ScheduleRunnerMessages.SaveSchedule.Response

    ''' <summary>
    ''' UpdateSchedule follows the same blocking plus Begin/End pattern as SaveSchedule but uses its
    ''' own Request and Response types.
    ''' </summary>
    <OperationContract()>
    Function UpdateSchedule(ByVal request As ScheduleRunnerMessages.UpdateSchedule.Request) As ScheduleRunnerMessages.UpdateSchedule.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginUpdateSchedule(ByVal request As ScheduleRunnerMessages.UpdateSchedule.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndUpdateSchedule(ByVal e As IAsyncResult) As ScheduleRunnerMessages.UpdateSchedule.Response

    ''' <summary>
    ''' From here, each job kind (Eop, GenericExe, Renewal, ErrorLog, PolicyExtract, SQLServer,
    ''' WebRequest, DataTransfer) gets its own load and save operations. Each kind carries its own
    ''' message types, separate from the general LoadJob and SaveJob.
    ''' </summary>
    <OperationContract()>
    Function LoadEopJob(ByVal request As ScheduleRunnerMessages.LoadEopJob.Request) As ScheduleRunnerMessages.LoadEopJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadEopJob(ByVal request As ScheduleRunnerMessages.LoadEopJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLoadEopJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.LoadEopJob.Response

    <OperationContract()>
    Function SaveEopJob(ByVal request As ScheduleRunnerMessages.SaveEopJob.Request) As ScheduleRunnerMessages.SaveEopJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveEopJob(ByVal request As ScheduleRunnerMessages.SaveEopJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndSaveEopJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.SaveEopJob.Response

    ''' <summary>
    ''' LoadJob and SaveJob use general job message types, distinct from the per-kind operations
    ''' before and after them.
    ''' </summary>
    <OperationContract()>
    Function LoadJob(ByVal request As ScheduleRunnerMessages.LoadJob.Request) As ScheduleRunnerMessages.LoadJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadJob(ByVal request As ScheduleRunnerMessages.LoadJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLoadJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.LoadJob.Response

    <OperationContract()>
    Function SaveJob(ByVal request As ScheduleRunnerMessages.SaveJob.Request) As ScheduleRunnerMessages.SaveJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveJob(ByVal request As ScheduleRunnerMessages.SaveJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndSaveJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.SaveJob.Response

    ''' <summary>
    ''' The GenericExe job kind has a load and save pair with message types of its own.
    ''' </summary>
    <OperationContract()>
    Function LoadGenericExeJob(ByVal request As ScheduleRunnerMessages.LoadGenericExeJob.Request) As ScheduleRunnerMessages.LoadGenericExeJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadGenericExeJob(ByVal request As ScheduleRunnerMessages.LoadGenericExeJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLoadGenericExeJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.LoadGenericExeJob.Response

    <OperationContract()>
    Function SaveGenericExeJob(ByVal request As ScheduleRunnerMessages.SaveGenericExeJob.Request) As ScheduleRunnerMessages.SaveGenericExeJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveGenericExeJob(ByVal request As ScheduleRunnerMessages.SaveGenericExeJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndSaveGenericExeJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.SaveGenericExeJob.Response

    ''' <summary>
    ''' The Renewal job kind has a load and save pair with its own Request and Response types.
    ''' </summary>
    <OperationContract()>
    Function LoadRenewalJob(ByVal request As ScheduleRunnerMessages.LoadRenewalJob.Request) As ScheduleRunnerMessages.LoadRenewalJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadRenewalJob(ByVal request As ScheduleRunnerMessages.LoadRenewalJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLoadRenewalJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.LoadRenewalJob.Response

    <OperationContract()>
    Function SaveRenewalJob(ByVal request As ScheduleRunnerMessages.SaveRenewalJob.Request) As ScheduleRunnerMessages.SaveRenewalJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveRenewalJob(ByVal request As ScheduleRunnerMessages.SaveRenewalJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndSaveRenewalJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.SaveRenewalJob.Response

    ''' <summary>
    ''' Unlike the job operations around it, this load operation has no matching save operation in
    ''' this contract.
    ''' </summary>
    <OperationContract()>
    Function LoadRenewalCSLAs(ByVal request As ScheduleRunnerMessages.LoadRenewalCSLAs.Request) As ScheduleRunnerMessages.LoadRenewalCSLAs.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadRenewalCSLAs(ByVal request As ScheduleRunnerMessages.LoadRenewalCSLAs.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLoadRenewalCSLAs(ByVal e As IAsyncResult) As ScheduleRunnerMessages.LoadRenewalCSLAs.Response

    ''' <summary>
    ''' The ErrorLog job kind has a load and save pair declared in the same three-method pattern.
    ''' </summary>
    <OperationContract()>
    Function LoadErrorLogJob(ByVal request As ScheduleRunnerMessages.LoadErrorLogJob.Request) As ScheduleRunnerMessages.LoadErrorLogJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadErrorLogJob(ByVal request As ScheduleRunnerMessages.LoadErrorLogJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLoadErrorLogJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.LoadErrorLogJob.Response

    <OperationContract()>
    Function SaveErrorLogJob(ByVal request As ScheduleRunnerMessages.SaveErrorLogJob.Request) As ScheduleRunnerMessages.SaveErrorLogJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveErrorLogJob(ByVal request As ScheduleRunnerMessages.SaveErrorLogJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndSaveErrorLogJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.SaveErrorLogJob.Response

    ''' <summary>
    ''' ProcessSchedule is a separate operation from RunScheduledJobs, with its own Request and
    ''' Response types.
    ''' </summary>
    <OperationContract()>
    Function ProcessSchedule(ByVal request As ScheduleRunnerMessages.ProcessSchedule.Request) As ScheduleRunnerMessages.ProcessSchedule.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginProcessSchedule(ByVal request As ScheduleRunnerMessages.ProcessSchedule.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndProcessSchedule(ByVal e As IAsyncResult) As ScheduleRunnerMessages.ProcessSchedule.Response

    ''' <summary>
    ''' The PolicyExtract job kind has a load and save pair following the same pattern.
    ''' </summary>
    <OperationContract()>
    Function LoadPolicyExtractJob(ByVal request As ScheduleRunnerMessages.LoadPolicyExtractJob.Request) As ScheduleRunnerMessages.LoadPolicyExtractJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadPolicyExtractJob(ByVal request As ScheduleRunnerMessages.LoadPolicyExtractJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLoadPolicyExtractJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.LoadPolicyExtractJob.Response

    <OperationContract()>
    Function SavePolicyExtractJob(ByVal request As ScheduleRunnerMessages.SavePolicyExtractJob.Request) As ScheduleRunnerMessages.SavePolicyExtractJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginSavePolicyExtractJob(ByVal request As ScheduleRunnerMessages.SavePolicyExtractJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndSavePolicyExtractJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.SavePolicyExtractJob.Response

    ''' <summary>
    ''' The SQLServer job kind has a load and save pair; a related list operation follows.
    ''' </summary>
    <OperationContract()>
    Function LoadSQLServerJob(ByVal request As ScheduleRunnerMessages.LoadSQLServerJob.Request) As ScheduleRunnerMessages.LoadSQLServerJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadSQLServerJob(ByVal request As ScheduleRunnerMessages.LoadSQLServerJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLoadSQLServerJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.LoadSQLServerJob.Response

    <OperationContract()>
    Function SaveSQLServerJob(ByVal request As ScheduleRunnerMessages.SaveSQLServerJob.Request) As ScheduleRunnerMessages.SaveSQLServerJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveSQLServerJob(ByVal request As ScheduleRunnerMessages.SaveSQLServerJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndSaveSQLServerJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.SaveSQLServerJob.Response

    ''' <summary>
    ''' This list operation has no save counterpart; it only returns data in its Response.
    ''' </summary>
    <OperationContract()>
    Function LoadSQLServerAgentJobList(ByVal request As ScheduleRunnerMessages.LoadSQLServerAgentJobList.Request) As ScheduleRunnerMessages.LoadSQLServerAgentJobList.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadSQLServerAgentJobList(ByVal request As ScheduleRunnerMessages.LoadSQLServerAgentJobList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLoadSQLServerAgentJobList(ByVal e As IAsyncResult) As ScheduleRunnerMessages.LoadSQLServerAgentJobList.Response

    ''' <summary>
    ''' The WebRequest job kind has a load and save pair with its own message types.
    ''' </summary>
    <OperationContract()>
    Function LoadWebRequestJob(ByVal request As ScheduleRunnerMessages.LoadWebRequestJob.Request) As ScheduleRunnerMessages.LoadWebRequestJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadWebRequestJob(ByVal request As ScheduleRunnerMessages.LoadWebRequestJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLoadWebRequestJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.LoadWebRequestJob.Response

    <OperationContract()>
    Function SaveWebRequestJob(ByVal request As ScheduleRunnerMessages.SaveWebRequestJob.Request) As ScheduleRunnerMessages.SaveWebRequestJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveWebRequestJob(ByVal request As ScheduleRunnerMessages.SaveWebRequestJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndSaveWebRequestJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.SaveWebRequestJob.Response

    ''' <summary>
    ''' The DataTransfer job kind has a load and save pair, the last per-kind pair in the contract.
    ''' </summary>
    <OperationContract()>
    Function LoadDataTransferJob(ByVal request As ScheduleRunnerMessages.LoadDataTransferJob.Request) As ScheduleRunnerMessages.LoadDataTransferJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginLoadDataTransferJob(ByVal request As ScheduleRunnerMessages.LoadDataTransferJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndLoadDataTransferJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.LoadDataTransferJob.Response

    <OperationContract()>
    Function SaveDataTransferJob(ByVal request As ScheduleRunnerMessages.SaveDataTransferJob.Request) As ScheduleRunnerMessages.SaveDataTransferJob.Response

    <OperationContract(AsyncPattern:=True)>
    Function BeginSaveDataTransferJob(ByVal request As ScheduleRunnerMessages.SaveDataTransferJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

    Function EndSaveDataTransferJob(ByVal e As IAsyncResult) As ScheduleRunnerMessages.SaveDataTransferJob.Response

    ''' <summary>
    ''' Only a blocking form is declared for LoadExecutionLogRecords. Client proxies built from this
    ''' interface therefore expose it only as a synchronous call, with no Begin/End pair to start it
    ''' in the background.
    ''' </summary>
    <OperationContract()>
    Function LoadExecutionLogRecords(ByVal request As ScheduleRunnerMessages.LoadExecutionLogRecords.Request) As ScheduleRunnerMessages.LoadExecutionLogRecords.Response

End Interface

End Namespace 'Diamond.Common.Services.Interfaces
