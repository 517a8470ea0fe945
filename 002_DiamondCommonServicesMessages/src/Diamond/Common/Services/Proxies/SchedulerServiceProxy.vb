' Client-side proxy for the scheduler service, derived from ProxyBase. It supplies the three
' strings used to resolve the ISchedulerService business object and sends the synchronous Poll
' call through the inherited Execute method.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.SchedulerService

Namespace Global.Diamond.Common.Services.Proxies
	Public Class SchedulerServiceProxy
		Inherits ProxyBase
		Implements ISchedulerService

		Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
			' The service name and the two qualified names are fixed literals, and methodName is
			' passed on unchanged.
			Return GetBusinessObjectInternal(Of ISchedulerService)("SchedulerService", "Diamond.Services",
																   "Diamond.Services.SchedulerService", methodName)
		End Function

		Public Function Poll() As Poll.Response Implements ISchedulerService.Poll
			' Poll takes no arguments, so a plain RequestBase is sent, and "Poll" is the operation
			' name given to Execute.
			Dim request = New Messages.RequestBase()
			Return Execute(Of Messages.RequestBase, Poll.Response)(request, "Poll")
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginPoll(callback As AsyncCallback, [object] As Object) As IAsyncResult Implements ISchedulerService.BeginPoll
			Throw New NotImplementedException()
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndPoll(e As IAsyncResult) As Poll.Response Implements ISchedulerService.EndPoll
			Throw New NotImplementedException()
		End Function
	End Class
End Namespace
