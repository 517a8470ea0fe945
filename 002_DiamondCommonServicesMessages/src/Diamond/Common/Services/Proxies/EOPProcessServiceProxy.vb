' Exposes the end-of-period process service to callers as a client-side proxy. Each synchronous
' operation of IEOPProcessService hands its typed request and the operation's name to the
' inherited generic Execute helper, then returns the typed response it produces. GetBusinessObject
' gives the base class the interface type, the service name, and the assembly and type names of
' the server-side implementation for a given method. The asynchronous Begin/End members the
' interface requires are hidden from the editor and throw NotImplementedException, so callers use
' the synchronous forms.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.Reflection
Imports System.ServiceModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.ServiceManagers
Imports Diamond.Common.Services.Messages.EOPProcessService

Namespace Global.Diamond.Common.Services.Proxies
    ''' <summary>
    ''' Inheriting ProxyBase provides Execute and GetBusinessObjectInternal. Implementing
    ''' IEOPProcessService obliges the class to declare both the synchronous form and the Begin/End
    ''' pair of most operations, which is why those operations appear three times.
    ''' </summary>
    Public Class EOPProcessServiceProxy
        Inherits ProxyBase
        Implements IEOPProcessService

        ''' <summary>
        ''' Returns an instance of the EOPProcessService class (not the proxy) 
        ''' </summary>
        ''' <param name="methodName">The method on the proxy that is calling to get the class</param>
        ''' <returns>An instance of the EOPProcessService class (not the proxy)</returns>
        Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
            ' The strings are passed verbatim: the service name, the assembly name, the fully
            ' qualified implementation type name, and the calling proxy method's name. Editing any
            ' of the first three changes which type the base class is asked to resolve.
            ' IEOPProcessService is the type argument for the result.
            Return GetBusinessObjectInternal(Of IEOPProcessService)(
                 "EOPProcessService",
                 "Diamond.Services",
                 "Diamond.Services.EOPProcessService",
                 methodName)
        End Function

#Region "Request/Response-Based Methods"

        Public Function AllowRunProcesses(ByVal request As AllowRunProcesses.Request) As AllowRunProcesses.Response Implements IEOPProcessService.AllowRunProcesses
            ' MethodBase.GetCurrentMethod().Name yields the running method's own name, here
            ' "AllowRunProcesses", so the operation name handed to Execute follows the method name
            ' automatically. Renaming this method changes the string sent with the request.
            Return Execute(Of AllowRunProcesses.Request, AllowRunProcesses.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' EditorBrowsableState.Never keeps this member out of IntelliSense listings. It still
        ''' exists to satisfy the interface and throws NotImplementedException if called, so the
        ''' asynchronous pattern is not available through this proxy.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginAllowRunProcesses(ByVal request As AllowRunProcesses.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IEOPProcessService.BeginAllowRunProcesses
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndAllowRunProcesses(ByVal e As IAsyncResult) As AllowRunProcesses.Response Implements IEOPProcessService.EndAllowRunProcesses
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Follows the same forwarding pattern as AllowRunProcesses. The request and response types
        ''' are given explicitly as Execute's type arguments, so they must be the Request/Response
        ''' pair nested under the matching operation name.
        ''' </summary>
        Public Function LoadInitializationData(ByVal request As LoadInitializationData.Request) As LoadInitializationData.Response Implements IEOPProcessService.LoadInitializationData
            Return Execute(Of LoadInitializationData.Request, LoadInitializationData.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginLoadInitializationData(ByVal request As LoadInitializationData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IEOPProcessService.BeginLoadInitializationData
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndLoadInitializationData(ByVal e As IAsyncResult) As LoadInitializationData.Response Implements IEOPProcessService.EndLoadInitializationData
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards with the operation name "RollSystemDate". The proxy passes the request object
        ''' through unchanged, leaving any validation to the code behind Execute.
        ''' </summary>
        Public Function RollSystemDate(ByVal request As RollSystemDate.Request) As RollSystemDate.Response Implements IEOPProcessService.RollSystemDate
            Return Execute(Of RollSystemDate.Request, RollSystemDate.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginRollSystemDate(ByVal request As RollSystemDate.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IEOPProcessService.BeginRollSystemDate
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndRollSystemDate(ByVal e As IAsyncResult) As RollSystemDate.Response Implements IEOPProcessService.EndRollSystemDate
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards with the operation name "UpdateEOPLog" and returns Execute's result directly.
        ''' The proxy adds no handling of its own around the call.
        ''' </summary>
        Public Function UpdateEOPLog(ByVal request As UpdateEOPLog.Request) As UpdateEOPLog.Response Implements IEOPProcessService.UpdateEOPLog
            Return Execute(Of UpdateEOPLog.Request, UpdateEOPLog.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginUpdateEOPLog(ByVal request As UpdateEOPLog.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IEOPProcessService.BeginUpdateEOPLog
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndUpdateEOPLog(ByVal e As IAsyncResult) As UpdateEOPLog.Response Implements IEOPProcessService.EndUpdateEOPLog
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards with the operation name "ResetStatus". As elsewhere in this class, no state is
        ''' kept between calls, so each call is independent.
        ''' </summary>
        Public Function ResetStatus(ByVal request As ResetStatus.Request) As ResetStatus.Response Implements IEOPProcessService.ResetStatus
            Return Execute(Of ResetStatus.Request, ResetStatus.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginResetStatus(ByVal request As ResetStatus.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IEOPProcessService.BeginResetStatus
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndResetStatus(ByVal e As IAsyncResult) As ResetStatus.Response Implements IEOPProcessService.EndResetStatus
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' This operation's own name starts with Begin, so its asynchronous pair is named
        ''' BeginBeginProcessing/EndBeginProcessing. GetCurrentMethod still reports
        ''' "BeginProcessing" here, not the wrapper's name.
        ''' </summary>
        Public Function BeginProcessing(ByVal request As BeginProcessing.Request) As BeginProcessing.Response Implements IEOPProcessService.BeginProcessing
            Return Execute(Of BeginProcessing.Request, BeginProcessing.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginBeginProcessing(ByVal request As BeginProcessing.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IEOPProcessService.BeginBeginProcessing
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndBeginProcessing(ByVal e As IAsyncResult) As BeginProcessing.Response Implements IEOPProcessService.EndBeginProcessing
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Returns whatever GetProcessStatus.Response Execute produces. Nothing is cached in the
        ''' proxy, so repeated status queries each make a fresh Execute call.
        ''' </summary>
        Public Function GetProcessStatus(ByVal request As GetProcessStatus.Request) As GetProcessStatus.Response Implements IEOPProcessService.GetProcessStatus
            Return Execute(Of GetProcessStatus.Request, GetProcessStatus.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetProcessStatus(ByVal request As GetProcessStatus.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IEOPProcessService.BeginGetProcessStatus
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetProcessStatus(ByVal e As IAsyncResult) As GetProcessStatus.Response Implements IEOPProcessService.EndGetProcessStatus
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards with the operation name "IsEndOfPeriodRunning". The answer comes entirely from
        ''' the response Execute returns.
        ''' </summary>
        Public Function IsEndOfPeriodRunning(ByVal request As IsEndOfPeriodRunning.Request) As IsEndOfPeriodRunning.Response Implements IEOPProcessService.IsEndOfPeriodRunning
            Return Execute(Of IsEndOfPeriodRunning.Request, IsEndOfPeriodRunning.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginIsEndOfPeriodRunning(ByVal request As IsEndOfPeriodRunning.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IEOPProcessService.BeginIsEndOfPeriodRunning
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndIsEndOfPeriodRunning(ByVal e As IAsyncResult) As IsEndOfPeriodRunning.Response Implements IEOPProcessService.EndIsEndOfPeriodRunning
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards with the operation name "IsEOPComplete". It is the last operation in the region
        ''' whose name comes from reflection.
        ''' </summary>
        Public Function IsEOPComplete(ByVal request As IsEOPComplete.Request) As IsEOPComplete.Response Implements IEOPProcessService.IsEOPComplete
            Return Execute(Of IsEOPComplete.Request, IsEOPComplete.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginIsEOPComplete(ByVal request As IsEOPComplete.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IEOPProcessService.BeginIsEOPComplete
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndIsEOPComplete(ByVal e As IAsyncResult) As IsEOPComplete.Response Implements IEOPProcessService.EndIsEOPComplete
            Throw New NotImplementedException()
        End Function

#End Region

        ''' <summary>
        ''' Unlike the operations above, the operation name is a string literal. Renaming this
        ''' method would not change the name passed to Execute, so the literal must be kept matching
        ''' the interface operation by hand. This method and the next have no Begin/End counterparts
        ''' in this class.
        ''' </summary>
        Public Function LoadExecutionLogRecords(ByVal request As LoadExecutionLogRecords.Request) As LoadExecutionLogRecords.Response Implements IEOPProcessService.LoadExecutionLogRecords
            Return Execute(Of LoadExecutionLogRecords.Request, LoadExecutionLogRecords.Response)(request, "LoadExecutionLogRecords")
        End Function

        ''' <summary>
        ''' Uses the same literal-name forwarding as LoadExecutionLogRecords, with the detail
        ''' Request and Response types as Execute's type arguments.
        ''' </summary>
        Public Function LoadExecutionLogDetailRecords(ByVal request As LoadExecutionLogDetailRecords.Request) As LoadExecutionLogDetailRecords.Response Implements IEOPProcessService.LoadExecutionLogDetailRecords
            Return Execute(Of LoadExecutionLogDetailRecords.Request, LoadExecutionLogDetailRecords.Response)(request, "LoadExecutionLogDetailRecords")
        End Function

    End Class
End Namespace
