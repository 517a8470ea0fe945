' Declares a WCF contract for renewal processing. Five operations are offered synchronously and as
' Begin/End pairs marked AsyncPattern:=True, while LoadExecutionLogRecords is synchronous only.
' Each operation takes its own Request type from Messages.RenewalService and returns the matching
' Response. No session or call order is declared, so each call stands alone.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.RenewalService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' The Global prefix on the namespace makes it absolute, so the project's root namespace is not
    ''' put in front of Diamond.Common.Services.Interfaces.
    ''' </summary>
    <ServiceContract>
    <DataContractFormat>
    Public Interface IRenewalService
        Inherits IServiceBaseWithIDisposable

        <OperationContract> Function ProcessRenewals(ByVal request As ProcessRenewals.Request) As ProcessRenewals.Response
        <OperationContract(AsyncPattern:=True)> Function BeginProcessRenewals(ByVal request As ProcessRenewals.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndProcessRenewals(ByVal e As IAsyncResult) As ProcessRenewals.Response

        <OperationContract> Function GetCurrentStatus(ByVal request As GetCurrentStatus.Request) As GetCurrentStatus.Response
        <OperationContract(AsyncPattern:=True)> Function BeginGetCurrentStatus(ByVal request As GetCurrentStatus.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndGetCurrentStatus(ByVal e As IAsyncResult) As GetCurrentStatus.Response

        <OperationContract> Function IsAutomaticRenewalsRunning(ByVal request As IsAutomaticRenewalsRunning.Request) As IsAutomaticRenewalsRunning.Response
        <OperationContract(AsyncPattern:=True)> Function BeginIsAutomaticRenewalsRunning(ByVal request As IsAutomaticRenewalsRunning.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndIsAutomaticRenewalsRunning(ByVal e As IAsyncResult) As IsAutomaticRenewalsRunning.Response

        <OperationContract> Function ProcessRenewalQueueItem(ByVal request As ProcessRenewalQueueItem.Request) As ProcessRenewalQueueItem.Response
        <OperationContract(AsyncPattern:=True)> Function BeginProcessRenewalQueueItem(ByVal request As ProcessRenewalQueueItem.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndProcessRenewalQueueItem(ByVal e As IAsyncResult) As ProcessRenewalQueueItem.Response

        <OperationContract> Function ResetStatus(ByVal request As ResetStatus.Request) As ResetStatus.Response
        <OperationContract(AsyncPattern:=True)> Function BeginResetStatus(ByVal request As ResetStatus.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndResetStatus(ByVal e As IAsyncResult) As ResetStatus.Response

        ''' <summary>
        ''' LoadExecutionLogRecords is the only operation without a Begin/End pair, so asynchronous
        ''' clients must wrap the synchronous call themselves. Adding a pair later needs the same
        ''' request and response types, with AsyncPattern:=True on the Begin method.
        ''' </summary>
        <OperationContract> Function LoadExecutionLogRecords(ByVal request As LoadExecutionLogRecords.Request) As LoadExecutionLogRecords.Response

    End Interface

End Namespace
