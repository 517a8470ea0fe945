Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports System.ComponentModel
Imports System.Reflection

Namespace Global.Diamond.Common.Services.Proxies
	''' <summary>
	''' Implements IRenewalService by forwarding each operation through the inherited Execute with
	''' the caller's request and an operation name. All but one of those names are read from the
	''' calling method, and LoadExecutionLogRecords passes a literal. The class declares no fields.
	''' Its only override, GetBusinessObject, binds the back end for a given operation name.
	''' </summary>
	Public Class RenewalServiceProxy : Inherits ProxyBase : Implements IRenewalService

#Region "Service Proxy"

		''' <summary>
		''' These literals name this proxy's back end and are not checked at compile time. A rename
		''' on the service side must be mirrored here.
		''' </summary>
		Protected Overrides Function GetBusinessObject(methodName As String) As Object
			' The generic argument is IRenewalService, matching the interface this class
			' implements. As in the other proxies, the last argument is a fresh zero-length Type
			' array rather than Nothing.
			Return MyBase.GetBusinessObjectInternal(Of IRenewalService)("RenewalService" _
				, "Diamond.Services" _
				, "Diamond.Services.RenewalService" _
				, methodName, New Type() {})
		End Function
#End Region
		''' <summary>
		''' Each renewal operation is its own call through Execute. This class keeps no state
		''' between ProcessRenewals, GetCurrentStatus, ResetStatus and the queue-item call.
		''' </summary>
		Public Function ProcessRenewals(request As Messages.RenewalService.ProcessRenewals.Request) As Messages.RenewalService.ProcessRenewals.Response Implements IRenewalService.ProcessRenewals
			' The request is passed through unchanged under the name "ProcessRenewals". The proxy
			' adds no checks of its own before the call.
			Return Execute(Of Messages.RenewalService.ProcessRenewals.Request, Messages.RenewalService.ProcessRenewals.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' Hidden from IntelliSense. Like every Begin/End member in this class, it always throws.
		''' </summary>
		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginProcessRenewals(request As Messages.RenewalService.ProcessRenewals.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRenewalService.BeginProcessRenewals
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndProcessRenewals(e As IAsyncResult) As Messages.RenewalService.ProcessRenewals.Response Implements IRenewalService.EndProcessRenewals
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Each call goes through Execute again. The proxy keeps no earlier response, so nothing is
		''' reused between a ProcessRenewals call and a later status read.
		''' </summary>
		Public Function GetCurrentStatus(request As Messages.RenewalService.GetCurrentStatus.Request) As Messages.RenewalService.GetCurrentStatus.Response Implements IRenewalService.GetCurrentStatus
			Return Execute(Of Messages.RenewalService.GetCurrentStatus.Request, Messages.RenewalService.GetCurrentStatus.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginGetCurrentStatus(request As Messages.RenewalService.GetCurrentStatus.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRenewalService.BeginGetCurrentStatus
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndGetCurrentStatus(e As IAsyncResult) As Messages.RenewalService.GetCurrentStatus.Response Implements IRenewalService.EndGetCurrentStatus
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' This operation is not named in the note above ProcessRenewals, but it is forwarded the
		''' same way and also holds no state in this class.
		''' </summary>
		Public Function IsAutomaticRenewalsRunning(request As Messages.RenewalService.IsAutomaticRenewalsRunning.Request) As Messages.RenewalService.IsAutomaticRenewalsRunning.Response Implements IRenewalService.IsAutomaticRenewalsRunning
			Return Execute(Of Messages.RenewalService.IsAutomaticRenewalsRunning.Request, Messages.RenewalService.IsAutomaticRenewalsRunning.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginIsAutomaticRenewalsRunning(request As Messages.RenewalService.IsAutomaticRenewalsRunning.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRenewalService.BeginIsAutomaticRenewalsRunning
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndIsAutomaticRenewalsRunning(e As IAsyncResult) As Messages.RenewalService.IsAutomaticRenewalsRunning.Response Implements IRenewalService.EndIsAutomaticRenewalsRunning
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Handles a single queue item as its own request and response pair, separate from the
		''' batch-wide ProcessRenewals.
		''' </summary>
		Public Function ProcessRenewalQueueItem(request As Messages.RenewalService.ProcessRenewalQueueItem.Request) As Messages.RenewalService.ProcessRenewalQueueItem.Response Implements IRenewalService.ProcessRenewalQueueItem
			Return Execute(Of Messages.RenewalService.ProcessRenewalQueueItem.Request, Messages.RenewalService.ProcessRenewalQueueItem.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginProcessRenewalQueueItem(request As Messages.RenewalService.ProcessRenewalQueueItem.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRenewalService.BeginProcessRenewalQueueItem
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndProcessRenewalQueueItem(e As IAsyncResult) As Messages.RenewalService.ProcessRenewalQueueItem.Response Implements IRenewalService.EndProcessRenewalQueueItem
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Forwarded under "ResetStatus". Whether the reset takes effect is up to the service,
		''' because the proxy only passes the request on.
		''' </summary>
		Public Function ResetStatus(request As Messages.RenewalService.ResetStatus.Request) As Messages.RenewalService.ResetStatus.Response Implements IRenewalService.ResetStatus
			Return Execute(Of Messages.RenewalService.ResetStatus.Request, Messages.RenewalService.ResetStatus.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginResetStatus(request As Messages.RenewalService.ResetStatus.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRenewalService.BeginResetStatus
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndResetStatus(e As IAsyncResult) As Messages.RenewalService.ResetStatus.Response Implements IRenewalService.EndResetStatus
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Unlike every other operation, this one passes the name as a literal rather than taking
		''' it from the method. It stays "LoadExecutionLogRecords" even if this method is renamed,
		''' so keep the two in step. No Begin/End pair follows, so IRenewalService declares none for
		''' this operation. Adding one to the interface requires a matching member here.
		''' </summary>
		Public Function LoadExecutionLogRecords(request As Messages.RenewalService.LoadExecutionLogRecords.Request) As Messages.RenewalService.LoadExecutionLogRecords.Response Implements IRenewalService.LoadExecutionLogRecords
			' A typo in this literal still compiles but hands Execute a name that no longer
			' matches this operation. Editing the string needs the same care as a service-side
			' rename.
			Return Execute(Of Messages.RenewalService.LoadExecutionLogRecords.Request, Messages.RenewalService.LoadExecutionLogRecords.Response)(request, "LoadExecutionLogRecords")
		End Function

	End Class
End Namespace
