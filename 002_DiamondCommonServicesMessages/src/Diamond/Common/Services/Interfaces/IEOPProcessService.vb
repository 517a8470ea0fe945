' Declares the WCF contract for running and monitoring EOP processing, with message pairs from the
' imported EOPProcessService namespace. It covers checking whether processes may run, loading
' initialization data and rolling the system date. It also covers starting processing, polling its
' status and completion, updating the log, resetting status, and reading execution log records.
' All operations except the two execution-log loads have a synchronous method plus a Begin/End
' pair that WCF maps onto the same operation, so a client can mix call styles across operations.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.EOPProcessService

Namespace Global.Diamond.Common.Services.Interfaces
    <ServiceContract()>
    <DataContractFormat()>
    Public Interface IEOPProcessService
        Inherits IServiceBaseWithIDisposable

#Region " AllowRunProcesses "

        ''' <summary>
        ''' AllowRunProcesses is an ordinary request/response operation, and the contract does not
        ''' require calling it before BeginProcessing; any ordering rests with the caller and the
        ''' service.
        ''' </summary>
        <OperationContract()>
        Function AllowRunProcesses(ByVal request As AllowRunProcesses.Request) As AllowRunProcesses.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginAllowRunProcesses(ByVal request As AllowRunProcesses.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndAllowRunProcesses(ByVal e As IAsyncResult) As AllowRunProcesses.Response

#End Region

#Region " LoadInitializationData "

        <OperationContract()>
        Function LoadInitializationData(ByVal request As LoadInitializationData.Request) As LoadInitializationData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadInitializationData(ByVal request As LoadInitializationData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadInitializationData(ByVal e As IAsyncResult) As LoadInitializationData.Response

#End Region

#Region " RollSystemDate "

        <OperationContract()>
        Function RollSystemDate(ByVal request As RollSystemDate.Request) As RollSystemDate.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRollSystemDate(ByVal request As RollSystemDate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndRollSystemDate(ByVal e As IAsyncResult) As RollSystemDate.Response

#End Region

#Region " UpdateEOPLog "

        <OperationContract()>
        Function UpdateEOPLog(ByVal request As UpdateEOPLog.Request) As UpdateEOPLog.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateEOPLog(ByVal request As UpdateEOPLog.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndUpdateEOPLog(ByVal e As IAsyncResult) As UpdateEOPLog.Response

#End Region

#Region " ResetStatus "

        <OperationContract()>
        Function ResetStatus(ByVal request As ResetStatus.Request) As ResetStatus.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginResetStatus(ByVal request As ResetStatus.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndResetStatus(ByVal e As IAsyncResult) As ResetStatus.Response

#End Region

#Region " BeginProcessing "

        ''' <summary>
        ''' The operation is named BeginProcessing, and WCF keeps that name despite the Begin prefix
        ''' because only a method with AsyncPattern is treated as the async half of a pair.
        ''' </summary>
        <OperationContract()>
        Function BeginProcessing(ByVal request As BeginProcessing.Request) As BeginProcessing.Response

        ''' <summary>
        ''' The doubled Begin is needed so that stripping one prefix yields BeginProcessing.
        ''' Renaming this method breaks its pairing with BeginProcessing and EndBeginProcessing.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginBeginProcessing(ByVal request As BeginProcessing.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndBeginProcessing(ByVal e As IAsyncResult) As BeginProcessing.Response

#End Region

#Region " GetProcessStatus "

        ''' <summary>
        ''' GetProcessStatus, IsEndOfPeriodRunning and IsEOPComplete are separate queries, each a
        ''' full service round trip, so polling any of them repeatedly costs one request per check.
        ''' </summary>
        <OperationContract()>
        Function GetProcessStatus(ByVal request As GetProcessStatus.Request) As GetProcessStatus.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetProcessStatus(ByVal request As GetProcessStatus.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetProcessStatus(ByVal e As IAsyncResult) As GetProcessStatus.Response

#End Region

#Region " IsEndOfPeriodRunning "

        <OperationContract()>
        Function IsEndOfPeriodRunning(ByVal request As IsEndOfPeriodRunning.Request) As IsEndOfPeriodRunning.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginIsEndOfPeriodRunning(ByVal request As IsEndOfPeriodRunning.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndIsEndOfPeriodRunning(ByVal e As IAsyncResult) As IsEndOfPeriodRunning.Response

#End Region

#Region " IsEOPComplete "

        <OperationContract()>
        Function IsEOPComplete(ByVal request As IsEOPComplete.Request) As IsEOPComplete.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginIsEOPComplete(ByVal request As IsEOPComplete.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndIsEOPComplete(ByVal e As IAsyncResult) As IsEOPComplete.Response

#End Region

#Region " CheckEOPStatus "

#Region " Detail Records "

        ''' <summary>
        ''' The two execution-log loads sit under the CheckEOPStatus region but are synchronous
        ''' only, with no Begin/End pair. The detail load has its own Request type, so header
        ''' records and detail records come from separate calls.
        ''' </summary>
        <OperationContract()>
        Function LoadExecutionLogRecords(ByVal request As LoadExecutionLogRecords.Request) As LoadExecutionLogRecords.Response

        <OperationContract()>
        Function LoadExecutionLogDetailRecords(ByVal request As LoadExecutionLogDetailRecords.Request) As LoadExecutionLogDetailRecords.Response

#End Region

#End Region

    End Interface

End Namespace
