' Declares the WCF contract for statistics work: loading company LOB stats, processing and
' generating statistics, and loading or resetting a statistics execution log and company state LOB
' statistics. Each operation appears as a synchronous method plus a Begin/End pair, all three
' sharing one Request and one Response type from the StatsExportService messages namespace. A
' caller uses either the synchronous form, or Begin followed by End with the IAsyncResult that
' Begin returned.
Imports Diamond.Common.Services.Messages
#Region " Imports "

Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.StatsExportService

#End Region

Namespace Global.Diamond.Common.Services.Interfaces

    <ServiceContract>
    <DataContractFormat>
    Public Interface IStatsExportService
        Inherits IServiceBaseWithIDisposable

#Region " LoadCompanyLOBStats "

        <OperationContract()>
        Function LoadCompanyLOBStats(ByVal request As LoadCompanyLOBStats.Request) As LoadCompanyLOBStats.Response

        ''' <summary>
        ''' The request parameter here omits ByVal, but Visual Basic passes by value by default, so
        ''' this Begin signature still matches the synchronous LoadCompanyLOBStats.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCompanyLOBStats(request As LoadCompanyLOBStats.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndLoadCompanyLOBStats(e As System.IAsyncResult) As LoadCompanyLOBStats.Response

#End Region

#Region " ProcessStats "

        <OperationContract()>
        Function ProcessStats(ByVal request As ProcessStats.Request) As ProcessStats.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessStats(request As ProcessStats.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndProcessStats(e As System.IAsyncResult) As ProcessStats.Response

#End Region

#Region " GenerateStatistics "

        <OperationContract()>
        Function GenerateStatistics(ByVal request As GenerateStatistics.Request) As GenerateStatistics.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGenerateStatistics(request As GenerateStatistics.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGenerateStatistics(e As System.IAsyncResult) As GenerateStatistics.Response

#End Region

#Region " LoadStatisticsExecutionLog "

        <OperationContract()>
        Function LoadStatisticsExecutionLog(ByVal request As LoadStatisticsExecutionLog.Request) As LoadStatisticsExecutionLog.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadStatisticsExecutionLog(request As LoadStatisticsExecutionLog.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndLoadStatisticsExecutionLog(e As System.IAsyncResult) As LoadStatisticsExecutionLog.Response

#End Region

#Region " LoadCompany LOB Stats "

        ''' <summary>
        ''' LoadStatisticsCompanyStateLob is a distinct wire operation from LoadCompanyLOBStats,
        ''' with its own message types, even though its region name resembles the first.
        ''' </summary>
        <OperationContract()>
        Function LoadStatisticsCompanyStateLob(ByVal request As LoadStatisticsCompanyStateLob.Request) As LoadStatisticsCompanyStateLob.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadStatisticsCompanyStateLob(request As LoadStatisticsCompanyStateLob.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndLoadStatisticsCompanyStateLob(e As System.IAsyncResult) As LoadStatisticsCompanyStateLob.Response

#End Region

#Region " Reset Statistics Execution Log "

        ''' <summary>
        ''' ResetStatisticsExecutionLog is request-reply like the rest, so the caller waits for its
        ''' Response before the reset call completes.
        ''' </summary>
        <OperationContract()>
        Function ResetStatisticsExecutionLog(ByVal request As ResetStatisticsExecutionLog.Request) As ResetStatisticsExecutionLog.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginResetStatisticsExecutionLog(request As ResetStatisticsExecutionLog.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndResetStatisticsExecutionLog(e As System.IAsyncResult) As ResetStatisticsExecutionLog.Response

#End Region

    End Interface

End Namespace
