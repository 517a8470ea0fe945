Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports System.ComponentModel
Imports System.Reflection

Namespace Global.Diamond.Common.Services.Proxies
	''' <summary>
	''' Implements IProcessService by forwarding each synchronous operation to the inherited
	''' Execute, passing the caller's request and the operation's name. The matching Request and
	''' Response types come from the Messages.ProcessService namespace named after the operation.
	''' GetBusinessObject is the only override, and it tells ProxyBase which back end to bind for a
	''' given operation name. The class declares no fields, so it keeps nothing of its own between
	''' calls. Each Begin/End member satisfies the interface's asynchronous shape without joining
	''' the synchronous path.
	''' </summary>
	Public Class ProcessServiceProxy : Inherits ProxyBase : Implements IProcessService

#Region "Service Proxy"

		''' <summary>
		''' Receives the name of the operation being executed. These string literals are the only
		''' place this class names its back end, and nothing checks them at compile time. A rename
		''' on the service side must be repeated here, or every call from this proxy is affected.
		''' Every operation of this service passes an empty Type array as the last argument.
		''' </summary>
		Protected Overrides Function GetBusinessObject(methodName As String) As Object
			' The generic argument is IProcessService, the same interface this class implements.
			' methodName is forwarded untouched, so the operation is whatever string this override
			' receives. The Type array is zero-length rather than Nothing, and a new one is built
			' on every call.
			Return MyBase.GetBusinessObjectInternal(Of IProcessService)("ProcessService" _
				, "Diamond.Services" _
				, "Diamond.Services.ProcessService" _
				, methodName, New Type() {})
		End Function
#End Region


		''' <summary>
		''' The operation name comes from MethodBase.GetCurrentMethod().Name, so it always equals
		''' this method's own name. Renaming the method also changes the name handed to Execute, and
		''' the same holds for every synchronous member below.
		''' </summary>
		Public Function SaveXSLMapToFile(request As Messages.ProcessService.SaveXSLMapToFile.Request) As Messages.ProcessService.SaveXSLMapToFile.Response Implements IProcessService.SaveXSLMapToFile
			' The request reaches Execute as given, and this method neither inspects nor checks
			' it. The two type arguments must be this operation's own Request and Response pair.
			' Using another operation's pair would not match the parameter and return types
			' declared on this method.
			Return Execute(Of Messages.ProcessService.SaveXSLMapToFile.Request, Messages.ProcessService.SaveXSLMapToFile.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' EditorBrowsableState.Never hides this member from IntelliSense so the always-throwing
		''' asynchronous pair is not picked by accident. It does not stop a direct call, which still
		''' throws.
		''' </summary>
		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginSaveXSLMapToFile(request As Messages.ProcessService.SaveXSLMapToFile.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IProcessService.BeginSaveXSLMapToFile
			' Always throws, whatever the callback and state. This proxy has no asynchronous path.
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Throws regardless of the IAsyncResult passed, including Nothing. No Begin call here ever
		''' produces a result to end.
		''' </summary>
		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndSaveXSLMapToFile(e As IAsyncResult) As Messages.ProcessService.SaveXSLMapToFile.Response Implements IProcessService.EndSaveXSLMapToFile
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' The Implements clause binds to IProcessService.DeleteXSLMap separately from this
		''' method's own name. A method renamed here would still satisfy the interface, but the name
		''' read by GetCurrentMethod, and so the one handed to Execute, would change with it.
		''' </summary>
		Public Function DeleteXSLMap(request As Messages.ProcessService.DeleteXSLMap.Request) As Messages.ProcessService.DeleteXSLMap.Response Implements IProcessService.DeleteXSLMap
			' Forwarded under "DeleteXSLMap". The request type comes from
			' Messages.ProcessService.DeleteXSLMap, so a request built for SaveXSLMap or
			' SaveXSLMapToFile is rejected at compile time.
			Return Execute(Of Messages.ProcessService.DeleteXSLMap.Request, Messages.ProcessService.DeleteXSLMap.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginDeleteXSLMap(request As Messages.ProcessService.DeleteXSLMap.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IProcessService.BeginDeleteXSLMap
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndDeleteXSLMap(e As IAsyncResult) As Messages.ProcessService.DeleteXSLMap.Response Implements IProcessService.EndDeleteXSLMap
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' This is a separate operation from SaveXSLMap despite the similar name. Its messages live
		''' under Messages.ProcessService.SaveXSLMapsVersion, so the two requests cannot be swapped.
		''' </summary>
		Public Function SaveXSLMapsVersion(request As Messages.ProcessService.SaveXSLMapsVersion.Request) As Messages.ProcessService.SaveXSLMapsVersion.Response Implements IProcessService.SaveXSLMapsVersion
			' The string handed to Execute is "SaveXSLMapsVersion". A one-letter difference from
			' "SaveXSLMap" is the only thing that separates these two operations by name.
			Return Execute(Of Messages.ProcessService.SaveXSLMapsVersion.Request, Messages.ProcessService.SaveXSLMapsVersion.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginSaveXSLMapsVersion(request As Messages.ProcessService.SaveXSLMapsVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IProcessService.BeginSaveXSLMapsVersion
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndSaveXSLMapsVersion(e As IAsyncResult) As Messages.ProcessService.SaveXSLMapsVersion.Response Implements IProcessService.EndSaveXSLMapsVersion
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' LoadXSLMapFromFile and LoadXSLMapFromTable are separate operations with their own
		''' request and response types. A request built for one cannot be passed to the other.
		''' </summary>
		Public Function LoadXSLMapFromFile(request As Messages.ProcessService.LoadXSLMapFromFile.Request) As Messages.ProcessService.LoadXSLMapFromFile.Response Implements IProcessService.LoadXSLMapFromFile
			Return Execute(Of Messages.ProcessService.LoadXSLMapFromFile.Request, Messages.ProcessService.LoadXSLMapFromFile.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadXSLMapFromFile(request As Messages.ProcessService.LoadXSLMapFromFile.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IProcessService.BeginLoadXSLMapFromFile
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadXSLMapFromFile(e As IAsyncResult) As Messages.ProcessService.LoadXSLMapFromFile.Response Implements IProcessService.EndLoadXSLMapFromFile
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Forwards the same way as SaveXSLMapToFile but with its own message types. Which of the
		''' two a caller picks decides both the request shape and the name handed to Execute.
		''' </summary>
		Public Function SaveXSLMap(request As Messages.ProcessService.SaveXSLMap.Request) As Messages.ProcessService.SaveXSLMap.Response Implements IProcessService.SaveXSLMap
			Return Execute(Of Messages.ProcessService.SaveXSLMap.Request, Messages.ProcessService.SaveXSLMap.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginSaveXSLMap(request As Messages.ProcessService.SaveXSLMap.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IProcessService.BeginSaveXSLMap
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndSaveXSLMap(e As IAsyncResult) As Messages.ProcessService.SaveXSLMap.Response Implements IProcessService.EndSaveXSLMap
			Throw New NotImplementedException()
		End Function
		Public Function LoadXSLMapFromTable(request As Messages.ProcessService.LoadXSLMapFromTable.Request) As Messages.ProcessService.LoadXSLMapFromTable.Response Implements IProcessService.LoadXSLMapFromTable
			' Passes "LoadXSLMapFromTable", which differs from the file variant's name as well as
			' its message types.
			Return Execute(Of Messages.ProcessService.LoadXSLMapFromTable.Request, Messages.ProcessService.LoadXSLMapFromTable.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadXSLMapFromTable(request As Messages.ProcessService.LoadXSLMapFromTable.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IProcessService.BeginLoadXSLMapFromTable
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadXSLMapFromTable(e As IAsyncResult) As Messages.ProcessService.LoadXSLMapFromTable.Response Implements IProcessService.EndLoadXSLMapFromTable
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' This operation takes no request parameter, unlike the others in this class. Its Begin
		''' member likewise takes only the callback and state.
		''' </summary>
		Public Function LoadAllXSLMaps() As Messages.ProcessService.LoadAllXSLMaps.Response Implements IProcessService.LoadAllXSLMaps
			Return New Messages.ProcessService.LoadAllXSLMaps.Response
		End Function

		''' <summary>
		''' The signature has no request argument, matching the synchronous LoadAllXSLMaps above.
		''' </summary>
		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadAllXSLMaps(callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IProcessService.BeginLoadAllXSLMaps
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadAllXSLMaps(e As IAsyncResult) As Messages.ProcessService.LoadAllXSLMaps.Response Implements IProcessService.EndLoadAllXSLMaps
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' The method name starts with "Execute" only because the operation is called
		''' ExecuteUpload. It is unrelated to the inherited Execute it calls. The name handed over
		''' is the whole method name, "ExecuteUpload".
		''' </summary>
		Public Function ExecuteUpload(request As Messages.ProcessService.ExecuteUpload.Request) As Messages.ProcessService.ExecuteUpload.Response Implements IProcessService.ExecuteUpload
			Return Execute(Of Messages.ProcessService.ExecuteUpload.Request, Messages.ProcessService.ExecuteUpload.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginExecuteUpload(request As Messages.ProcessService.ExecuteUpload.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IProcessService.BeginExecuteUpload
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndExecuteUpload(e As IAsyncResult) As Messages.ProcessService.ExecuteUpload.Response Implements IProcessService.EndExecuteUpload
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Like ExecuteUpload, this operation only shares a prefix with the inherited Execute. The
		''' string sent is this method's full name.
		''' </summary>
		Public Function ExecutePeoplesoft(request As Messages.ProcessService.ExecutePeoplesoft.Request) As Messages.ProcessService.ExecutePeoplesoft.Response Implements IProcessService.ExecutePeoplesoft
			Return Execute(Of Messages.ProcessService.ExecutePeoplesoft.Request, Messages.ProcessService.ExecutePeoplesoft.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginExecutePeoplesoft(request As Messages.ProcessService.ExecutePeoplesoft.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IProcessService.BeginExecutePeoplesoft
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndExecutePeoplesoft(e As IAsyncResult) As Messages.ProcessService.ExecutePeoplesoft.Response Implements IProcessService.EndExecutePeoplesoft
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' The four BatchEndorsements operations are separate round trips, and this class holds no
		''' state of its own between them. Any ordering between loading company, state and line
		''' data, policies, rating version and processing is left to the caller and the service.
		''' </summary>
		Public Function BatchEndorsementsLoadCompanyStateLob(request As Messages.ProcessService.BatchEndorsementsLoadCompanyStateLob.Request) As Messages.ProcessService.BatchEndorsementsLoadCompanyStateLob.Response Implements IProcessService.BatchEndorsementsLoadCompanyStateLob
			' Forwarded under "BatchEndorsementsLoadCompanyStateLob". This class keeps none of the
			' response, so any data a later batch call needs from it must be placed into that
			' call's own request by the caller.
			Return Execute(Of Messages.ProcessService.BatchEndorsementsLoadCompanyStateLob.Request, Messages.ProcessService.BatchEndorsementsLoadCompanyStateLob.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginBatchEndorsementsLoadCompanyStateLob(request As Messages.ProcessService.BatchEndorsementsLoadCompanyStateLob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IProcessService.BeginBatchEndorsementsLoadCompanyStateLob
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndBatchEndorsementsLoadCompanyStateLob(e As IAsyncResult) As Messages.ProcessService.BatchEndorsementsLoadCompanyStateLob.Response Implements IProcessService.EndBatchEndorsementsLoadCompanyStateLob
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' The second of the batch loads. It has its own message types and, like the others, shares
		''' nothing with the neighbouring calls through this proxy.
		''' </summary>
		Public Function BatchEndorsementsLoadPolicies(request As Messages.ProcessService.BatchEndorsementsLoadPolicies.Request) As Messages.ProcessService.BatchEndorsementsLoadPolicies.Response Implements IProcessService.BatchEndorsementsLoadPolicies
			Return Execute(Of Messages.ProcessService.BatchEndorsementsLoadPolicies.Request, Messages.ProcessService.BatchEndorsementsLoadPolicies.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginBatchEndorsementsLoadPolicies(request As Messages.ProcessService.BatchEndorsementsLoadPolicies.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IProcessService.BeginBatchEndorsementsLoadPolicies
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndBatchEndorsementsLoadPolicies(e As IAsyncResult) As Messages.ProcessService.BatchEndorsementsLoadPolicies.Response Implements IProcessService.EndBatchEndorsementsLoadPolicies
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Forwarded under "BatchEndorsementsLoadRatingVersion". The result is returned straight to
		''' the caller and kept nowhere in this class.
		''' </summary>
		Public Function BatchEndorsementsLoadRatingVersion(request As Messages.ProcessService.BatchEndorsementsLoadRatingVersion.Request) As Messages.ProcessService.BatchEndorsementsLoadRatingVersion.Response Implements IProcessService.BatchEndorsementsLoadRatingVersion
			Return Execute(Of Messages.ProcessService.BatchEndorsementsLoadRatingVersion.Request, Messages.ProcessService.BatchEndorsementsLoadRatingVersion.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginBatchEndorsementsLoadRatingVersion(request As Messages.ProcessService.BatchEndorsementsLoadRatingVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IProcessService.BeginBatchEndorsementsLoadRatingVersion
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndBatchEndorsementsLoadRatingVersion(e As IAsyncResult) As Messages.ProcessService.BatchEndorsementsLoadRatingVersion.Response Implements IProcessService.EndBatchEndorsementsLoadRatingVersion
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Forwarded like the load operations. The proxy adds no checks of its own, so a request
		''' that skipped the preceding loads reaches the service unchanged.
		''' </summary>
		Public Function BatchEndorsementsProcessEndorsement(request As Messages.ProcessService.BatchEndorsementsProcessEndorsement.Request) As Messages.ProcessService.BatchEndorsementsProcessEndorsement.Response Implements IProcessService.BatchEndorsementsProcessEndorsement
			' The string handed to Execute is "BatchEndorsementsProcessEndorsement", taken from
			' this method's name like the loads above.
			Return Execute(Of Messages.ProcessService.BatchEndorsementsProcessEndorsement.Request, Messages.ProcessService.BatchEndorsementsProcessEndorsement.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginBatchEndorsementsProcessEndorsement(request As Messages.ProcessService.BatchEndorsementsProcessEndorsement.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IProcessService.BeginBatchEndorsementsProcessEndorsement
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndBatchEndorsementsProcessEndorsement(e As IAsyncResult) As Messages.ProcessService.BatchEndorsementsProcessEndorsement.Response Implements IProcessService.EndBatchEndorsementsProcessEndorsement
			Throw New NotImplementedException()
		End Function
	End Class
End Namespace
