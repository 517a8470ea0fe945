Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports System.ComponentModel
Imports System.Reflection

Namespace Global.Diamond.Common.Services.Proxies
	''' <summary>
	''' Implements IReportService with the same forwarding pattern as the other proxies. Each
	''' operation hands its request and its own method name to the inherited Execute. The class
	''' keeps no fields. Two operations have Begin/End members, and the two execution-log operations
	''' have only the synchronous form.
	''' </summary>
	Public Class ReportServiceProxy : Inherits ProxyBase : Implements IReportService

#Region "Service Proxy"

		''' <summary>
		''' Unchecked literals naming this proxy's back end. They must follow any rename on the
		''' service side.
		''' </summary>
		Protected Overrides Function GetBusinessObject(methodName As String) As Object
			' Binds through IReportService. The zero-length Type array matches what the other
			' proxies pass.
			Return MyBase.GetBusinessObjectInternal(Of IReportService)("ReportService" _
				, "Diamond.Services" _
				, "Diamond.Services.ReportService" _
				, methodName, New Type() {})
		End Function
#End Region
		''' <summary>
		''' Forwarded under "LoadReportList" with the caller's request unchanged.
		''' </summary>
		Public Function LoadReportList(request As Messages.ReportService.LoadReportList.Request) As Messages.ReportService.LoadReportList.Response Implements IReportService.LoadReportList
			Return Execute(Of Messages.ReportService.LoadReportList.Request, Messages.ReportService.LoadReportList.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadReportList(request As Messages.ReportService.LoadReportList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IReportService.BeginLoadReportList
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadReportList(e As IAsyncResult) As Messages.ReportService.LoadReportList.Response Implements IReportService.EndLoadReportList
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' A separate call from LoadReportList with its own message types. Any report identifier
		''' the caller got from the list must be put into this request by the caller, since the
		''' proxy keeps nothing.
		''' </summary>
		Public Function LoadReportDetails(request As Messages.ReportService.LoadReportDetails.Request) As Messages.ReportService.LoadReportDetails.Response Implements IReportService.LoadReportDetails
			Return Execute(Of Messages.ReportService.LoadReportDetails.Request, Messages.ReportService.LoadReportDetails.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadReportDetails(request As Messages.ReportService.LoadReportDetails.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IReportService.BeginLoadReportDetails
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadReportDetails(e As IAsyncResult) As Messages.ReportService.LoadReportDetails.Response Implements IReportService.EndLoadReportDetails
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' No Begin/End pair exists for this operation or for SaveReportExecutionLog, so
		''' IReportService declares none for them. Adding one to the interface requires a matching
		''' member here.
		''' </summary>
		Public Function LoadReportExecutionLogs(request As Messages.ReportService.LoadReportExecutionLogs.Request) As Messages.ReportService.LoadReportExecutionLogs.Response Implements IReportService.LoadReportExecutionLogs
			' Forwarded under "LoadReportExecutionLogs", read from the method name.
			Return Execute(Of Messages.ReportService.LoadReportExecutionLogs.Request, Messages.ReportService.LoadReportExecutionLogs.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function
		''' <summary>
		''' Takes its name from the method, unlike RenewalServiceProxy.LoadExecutionLogRecords,
		''' which passes a literal. A rename here therefore changes the name handed to Execute.
		''' </summary>
		Public Function SaveReportExecutionLog(request As Messages.ReportService.SaveReportExecutionLog.Request) As Messages.ReportService.SaveReportExecutionLog.Response Implements IReportService.SaveReportExecutionLog
			Return Execute(Of Messages.ReportService.SaveReportExecutionLog.Request, Messages.ReportService.SaveReportExecutionLog.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

	End Class
End Namespace
