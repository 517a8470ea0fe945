Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.ReportService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' WCF exposes this interface as a service contract, and DataContractFormat makes it serialize
    ''' the Request and Response message types with the data contract serializer.
    ''' </summary>
    <ServiceContract>
    <DataContractFormat>
    Public Interface IReportService
        Inherits IServiceBaseWithIDisposable

        <OperationContract> Function LoadReportList(ByVal request As LoadReportList.Request) As LoadReportList.Response
        ''' <summary>
        ''' AsyncPattern tells WCF that this Begin method and EndLoadReportList are the asynchronous
        ''' form of the same LoadReportList operation, not a separate operation.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadReportList(ByVal request As LoadReportList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' This carries no OperationContract because WCF finds it by name from the Begin method;
        ''' pass it the IAsyncResult returned by Begin to get the response.
        ''' </summary>
        Function EndLoadReportList(ByVal e As IAsyncResult) As LoadReportList.Response

        <OperationContract> Function LoadReportDetails(ByVal request As LoadReportDetails.Request) As LoadReportDetails.Response
        ''' <summary>
        ''' This pairs with EndLoadReportDetails the same way the list load's Begin/End methods
        ''' pair.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadReportDetails(ByVal request As LoadReportDetails.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadReportDetails(ByVal e As IAsyncResult) As LoadReportDetails.Response

        ''' <summary>
        ''' The two execution log operations have only synchronous forms. Unlike the list and
        ''' details loads above, callers cannot use the Begin/End pattern for them.
        ''' </summary>
        <OperationContract> Function LoadReportExecutionLogs(ByVal request As LoadReportExecutionLogs.Request) As LoadReportExecutionLogs.Response
        ''' <summary>
        ''' Each operation takes its own nested Request type and returns its matching Response, so
        ''' saving a log still returns a reply.
        ''' </summary>
        <OperationContract> Function SaveReportExecutionLog(ByVal request As SaveReportExecutionLog.Request) As SaveReportExecutionLog.Response

    End Interface

End Namespace
