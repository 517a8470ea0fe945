' Passes the six statistics export operations of IStatsExportService through the inherited
' ProxyBase plumbing. Each synchronous method hands its typed request and its own method name to
' the generic Execute, typed with that operation's Request and Response pair, and returns what
' Execute gives back. The GetBusinessObject override supplies GetBusinessObjectInternal with a
' fixed service name, assembly name and type name, plus the method name it receives. The
' interface's Begin/End asynchronous pairs are hidden from editor completion and only throw
' NotImplementedException, so callers get responses only from the synchronous methods.
Option Strict On
Option Explicit On
Option Infer Off

Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Utility
Imports Diamond.Common.Services.Interfaces
Namespace Global.Diamond.Common.Services.Proxies
    Partial Public Class StatsExportServiceProxy
        Inherits ProxyBase
        Implements Interfaces.IStatsExportService

        ''' <summary>
        ''' Base-class hook that receives a method name; only that name varies between calls, while
        ''' the service identity strings stay the same for every operation of this proxy.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(methodName As String) As Object
            ' The type argument ties the lookup to IStatsExportService, and the empty Type array
            ' is passed for every method name.
            Return GetBusinessObjectInternal(Of Interfaces.IStatsExportService)("StatsExportService", "Diamond.Services", "Diamond.Services.StatsExportService", methodName, New Type() {})
        End Function
        ''' <summary>
        ''' The request goes to Execute as it is; this method does no null check or validation of
        ''' its own.
        ''' </summary>
        Public Function LoadCompanyLOBStats(request As Messages.StatsExportService.LoadCompanyLOBStats.Request) As Messages.StatsExportService.LoadCompanyLOBStats.Response Implements Interfaces.IStatsExportService.LoadCompanyLOBStats
            ' GetCurrentMethod.Name evaluates to "LoadCompanyLOBStats" here, so renaming this
            ' method changes the string Execute receives.
            Return Execute(Of Messages.StatsExportService.LoadCompanyLOBStats.Request, Messages.StatsExportService.LoadCompanyLOBStats.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' Hidden from IntelliSense and present because the interface declares a Begin/End pair;
        ''' calling it throws instead of starting any work.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadCompanyLOBStats(request As Messages.StatsExportService.LoadCompanyLOBStats.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IStatsExportService.BeginLoadCompanyLOBStats
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' Any IAsyncResult passed in is ignored, because the method throws NotImplementedException
        ''' before using it.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadCompanyLOBStats(e As IAsyncResult) As Messages.StatsExportService.LoadCompanyLOBStats.Response Implements Interfaces.IStatsExportService.EndLoadCompanyLOBStats
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' Same pattern as LoadCompanyLOBStats, with the ProcessStats Request and Response types as
        ''' Execute's type arguments.
        ''' </summary>
        Public Function ProcessStats(request As Messages.StatsExportService.ProcessStats.Request) As Messages.StatsExportService.ProcessStats.Response Implements Interfaces.IStatsExportService.ProcessStats
            ' The name passed is "ProcessStats", taken from the running method rather than written
            ' as a literal, so it always follows this method's declared name.
            Return Execute(Of Messages.StatsExportService.ProcessStats.Request, Messages.StatsExportService.ProcessStats.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' Its asynchronous counterpart throws, so ProcessStats must be called synchronously.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginProcessStats(request As Messages.StatsExportService.ProcessStats.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IStatsExportService.BeginProcessStats
            Throw New NotImplementedException
        End Function
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndProcessStats(e As IAsyncResult) As Messages.StatsExportService.ProcessStats.Response Implements Interfaces.IStatsExportService.EndProcessStats
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' Forwards a GenerateStatistics request; the response type is fixed by the second type
        ''' argument of Execute below.
        ''' </summary>
        Public Function GenerateStatistics(request As Messages.StatsExportService.GenerateStatistics.Request) As Messages.StatsExportService.GenerateStatistics.Response Implements Interfaces.IStatsExportService.GenerateStatistics
            ' Execute receives "GenerateStatistics" as the method name.
            Return Execute(Of Messages.StatsExportService.GenerateStatistics.Request, Messages.StatsExportService.GenerateStatistics.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGenerateStatistics(request As Messages.StatsExportService.GenerateStatistics.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IStatsExportService.BeginGenerateStatistics
            Throw New NotImplementedException
        End Function
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGenerateStatistics(e As IAsyncResult) As Messages.StatsExportService.GenerateStatistics.Response Implements Interfaces.IStatsExportService.EndGenerateStatistics
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' Forwards a LoadStatisticsExecutionLog request and returns the typed response from
        ''' Execute unchanged.
        ''' </summary>
        Public Function LoadStatisticsExecutionLog(request As Messages.StatsExportService.LoadStatisticsExecutionLog.Request) As Messages.StatsExportService.LoadStatisticsExecutionLog.Response Implements Interfaces.IStatsExportService.LoadStatisticsExecutionLog
            ' The method name is resolved through reflection at run time, giving
            ' "LoadStatisticsExecutionLog".
            Return Execute(Of Messages.StatsExportService.LoadStatisticsExecutionLog.Request, Messages.StatsExportService.LoadStatisticsExecutionLog.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadStatisticsExecutionLog(request As Messages.StatsExportService.LoadStatisticsExecutionLog.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IStatsExportService.BeginLoadStatisticsExecutionLog
            Throw New NotImplementedException
        End Function
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadStatisticsExecutionLog(e As IAsyncResult) As Messages.StatsExportService.LoadStatisticsExecutionLog.Response Implements Interfaces.IStatsExportService.EndLoadStatisticsExecutionLog
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' Forwards a LoadStatisticsCompanyStateLob request through the same Execute path as the
        ''' other operations.
        ''' </summary>
        Public Function LoadStatisticsCompanyStateLob(request As Messages.StatsExportService.LoadStatisticsCompanyStateLob.Request) As Messages.StatsExportService.LoadStatisticsCompanyStateLob.Response Implements Interfaces.IStatsExportService.LoadStatisticsCompanyStateLob
            ' If the Request and Response type arguments were swapped with those of another
            ' operation, the call would still compile only if the types matched this method's
            ' signature, so they must stay paired with this operation.
            Return Execute(Of Messages.StatsExportService.LoadStatisticsCompanyStateLob.Request, Messages.StatsExportService.LoadStatisticsCompanyStateLob.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadStatisticsCompanyStateLob(request As Messages.StatsExportService.LoadStatisticsCompanyStateLob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IStatsExportService.BeginLoadStatisticsCompanyStateLob
            Throw New NotImplementedException
        End Function
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadStatisticsCompanyStateLob(e As IAsyncResult) As Messages.StatsExportService.LoadStatisticsCompanyStateLob.Response Implements Interfaces.IStatsExportService.EndLoadStatisticsCompanyStateLob
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' Forwards a ResetStatisticsExecutionLog request; this proxy has no state of its own, so
        ''' the call changes nothing in this object.
        ''' </summary>
        Public Function ResetStatisticsExecutionLog(request As Messages.StatsExportService.ResetStatisticsExecutionLog.Request) As Messages.StatsExportService.ResetStatisticsExecutionLog.Response Implements Interfaces.IStatsExportService.ResetStatisticsExecutionLog
            ' Passes "ResetStatisticsExecutionLog" as the method name for this last operation.
            Return Execute(Of Messages.StatsExportService.ResetStatisticsExecutionLog.Request, Messages.StatsExportService.ResetStatisticsExecutionLog.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' Like every other Begin method in this class, it only throws.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginResetStatisticsExecutionLog(request As Messages.StatsExportService.ResetStatisticsExecutionLog.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IStatsExportService.BeginResetStatisticsExecutionLog
            Throw New NotImplementedException
        End Function
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndResetStatisticsExecutionLog(e As IAsyncResult) As Messages.StatsExportService.ResetStatisticsExecutionLog.Response Implements Interfaces.IStatsExportService.EndResetStatisticsExecutionLog
            Throw New NotImplementedException
        End Function

    End Class
End Namespace
