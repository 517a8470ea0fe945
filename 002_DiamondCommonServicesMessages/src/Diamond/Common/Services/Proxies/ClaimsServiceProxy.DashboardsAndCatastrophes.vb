Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Messages.ClaimsService
Imports Diamond.Common.Services.Messages.ClaimsService.NonStandardAuto

Namespace Global.Diamond.Common.Services.Proxies
	Partial Public Class ClaimsServiceProxy
		Inherits ProxyBase
		Implements Interfaces.IClaimsService


#Region " Load Coverages "
		''' <summary>
		''' Every synchronous operation in this class has the same shape. The typed request goes
		''' unchanged to Execute from ProxyBase, with the request and response message types as the
		''' generic arguments, and Execute's result is returned as is. Nothing here checks the
		''' request, so a null or incomplete request reaches Execute untouched.
		''' </summary>
		Public Function LoadCoverages(ByVal request As Messages.ClaimsService.LoadCoverages.Request) As Messages.ClaimsService.LoadCoverages.Response Implements Interfaces.IClaimsService.LoadCoverages
			' The operation name comes from reflection rather than a literal, so it is always this
			' method's own name, here "LoadCoverages". Renaming the method changes the string
			' Execute receives, even though the Implements clause still binds it to the same
			' interface member.
			Return Execute(Of Messages.ClaimsService.LoadCoverages.Request, Messages.ClaimsService.LoadCoverages.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' The Begin and End pair exists only because IClaimsService declares it. Hiding it from
		''' the editor keeps it out of IntelliSense, but it stays public and callable through the
		''' class or the interface.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadCoverages(ByVal request As Messages.ClaimsService.LoadCoverages.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadCoverages
			' Always throws before using its arguments: the callback is never invoked and the
			' state object is ignored. Callers must use the synchronous LoadCoverages.
			Throw New System.NotImplementedException()
		End Function

		''' <summary>
		''' Always throws. No IAsyncResult can be completed here, because no Begin method in this
		''' class ever returns one.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadCoverages(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadCoverages.Response Implements Interfaces.IClaimsService.EndLoadCoverages
			' Because this End method throws before returning, it never yields a
			' LoadCoverages.Response; that response type only ever comes from LoadCoverages.
			Throw New System.NotImplementedException()
		End Function
#End Region

#Region " Load Dashboard Controls "
		''' <summary>
		''' Sends the request under the operation name "LoadDashboardControls" and hands back
		''' whatever Execute returns, so a null response or an exception from Execute reaches the
		''' caller as is.
		''' </summary>
		Public Function LoadDashboardControls(ByVal request As Messages.ClaimsService.LoadDashboardControls.Request) As Messages.ClaimsService.LoadDashboardControls.Response Implements Interfaces.IClaimsService.LoadDashboardControls
			' Both type arguments are written out because Visual Basic cannot infer the response
			' type from the request argument alone; the second must be the type this function
			' returns.
			Return Execute(Of Messages.ClaimsService.LoadDashboardControls.Request, Messages.ClaimsService.LoadDashboardControls.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' The Begin and End members of each operation are bound by their Implements clauses to the
		''' interface members of the same names, so a caller using IClaimsService reaches this code.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadDashboardControls(ByVal request As Messages.ClaimsService.LoadDashboardControls.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadDashboardControls
			' The exception is raised at the call itself, before any IAsyncResult exists, so it
			' reaches the caller directly and never arrives through the callback.
			Throw New System.NotImplementedException()
		End Function

		''' <summary>
		''' A caller cannot get a valid argument for this method from BeginLoadDashboardControls,
		''' since that method throws instead of returning an IAsyncResult.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadDashboardControls(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadDashboardControls.Response Implements Interfaces.IClaimsService.EndLoadDashboardControls
			Throw New System.NotImplementedException()
		End Function
#End Region

#Region " Load Dashboard Templates "
		''' <summary>
		''' The operation name sent is "LoadDashboardTemplates", read from this method at each call;
		''' the name is looked up again every time rather than stored.
		''' </summary>
		Public Function LoadDashboardTemplates(ByVal request As Messages.ClaimsService.LoadDashboardTemplates.Request) As Messages.ClaimsService.LoadDashboardTemplates.Response Implements Interfaces.IClaimsService.LoadDashboardTemplates
			Return Execute(Of Messages.ClaimsService.LoadDashboardTemplates.Request, Messages.ClaimsService.LoadDashboardTemplates.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' Passing Nothing for the callback or the state object makes no difference here, since
		''' neither is read before the throw.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadDashboardTemplates(ByVal request As Messages.ClaimsService.LoadDashboardTemplates.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadDashboardTemplates
			' A caller that needs this work off its own thread has to run the synchronous
			' LoadDashboardTemplates on a thread of its own choosing, because this proxy offers no
			' working Begin path.
			Throw New System.NotImplementedException()
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadDashboardTemplates(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadDashboardTemplates.Response Implements Interfaces.IClaimsService.EndLoadDashboardTemplates
			' The parameter e is never read, so an IAsyncResult from any source, or Nothing, ends
			' in the same exception.
			Throw New System.NotImplementedException()
		End Function
#End Region

#Region " Save Dashboard Template "
		''' <summary>
		''' Sends the SaveDashboardTemplate request under the name "SaveDashboardTemplate"; if this
		''' method were renamed to SaveTemplate, the string Execute receives would become
		''' "SaveTemplate".
		''' </summary>
		Public Function SaveDashboardTemplate(ByVal request As Messages.ClaimsService.SaveDashboardTemplate.Request) As Messages.ClaimsService.SaveDashboardTemplate.Response Implements Interfaces.IClaimsService.SaveDashboardTemplate
			Return Execute(Of Messages.ClaimsService.SaveDashboardTemplate.Request, Messages.ClaimsService.SaveDashboardTemplate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' The parameter is written as [object] because Object is a Visual Basic keyword; the
		''' brackets only let it serve as a name and change nothing about how it is passed.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginSaveDashboardTemplate(ByVal request As Messages.ClaimsService.SaveDashboardTemplate.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginSaveDashboardTemplate
			Throw New System.NotImplementedException()
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndSaveDashboardTemplate(ByVal e As System.IAsyncResult) As Messages.ClaimsService.SaveDashboardTemplate.Response Implements Interfaces.IClaimsService.EndSaveDashboardTemplate
			' The declared return type matches the synchronous method's, so IClaimsService's
			' pairing of Begin and End holds in signature even though no value is ever returned.
			Throw New System.NotImplementedException()
		End Function
#End Region

#Region " Delete Dashboard Template "
		''' <summary>
		''' The name sent is "DeleteDashboardTemplate"; the request reaches Execute without any
		''' check that it names a template.
		''' </summary>
		Public Function DeleteDashboardTemplate(ByVal request As Messages.ClaimsService.DeleteDashboardTemplate.Request) As Messages.ClaimsService.DeleteDashboardTemplate.Response Implements Interfaces.IClaimsService.DeleteDashboardTemplate
			Return Execute(Of Messages.ClaimsService.DeleteDashboardTemplate.Request, Messages.ClaimsService.DeleteDashboardTemplate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' The asynchronous pair for this operation is kept only to satisfy the interface; callers
		''' must use DeleteDashboardTemplate.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginDeleteDashboardTemplate(ByVal request As Messages.ClaimsService.DeleteDashboardTemplate.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginDeleteDashboardTemplate
			Throw New System.NotImplementedException()
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndDeleteDashboardTemplate(ByVal e As System.IAsyncResult) As Messages.ClaimsService.DeleteDashboardTemplate.Response Implements Interfaces.IClaimsService.EndDeleteDashboardTemplate
			' No DeleteDashboardTemplate.Response is produced on this path, so a caller awaiting
			' one here only gets the exception.
			Throw New System.NotImplementedException()
		End Function
#End Region

#Region " Load Claim Control Screen Data "
		''' <summary>
		''' Sends the request as "LoadClaimControlScreenData" and returns Execute's
		''' LoadClaimControlScreenData.Response unchanged, without checking or adjusting it here.
		''' </summary>
		Public Function LoadClaimControlScreenData(ByVal request As Messages.ClaimsService.LoadClaimControlScreenData.Request) As Messages.ClaimsService.LoadClaimControlScreenData.Response Implements Interfaces.IClaimsService.LoadClaimControlScreenData
			Return Execute(Of Messages.ClaimsService.LoadClaimControlScreenData.Request, Messages.ClaimsService.LoadClaimControlScreenData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' The EditorBrowsable attribute only hides this member in the editor; a call compiled
		''' against it still runs and still throws.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadClaimControlScreenData(ByVal request As Messages.ClaimsService.LoadClaimControlScreenData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadClaimControlScreenData
			Throw New System.NotImplementedException()
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadClaimControlScreenData(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadClaimControlScreenData.Response Implements Interfaces.IClaimsService.EndLoadClaimControlScreenData
			' Whatever IAsyncResult arrives, including one built by the caller, leads to the same
			' exception, since e is never inspected.
			Throw New System.NotImplementedException()
		End Function
#End Region

#Region " Save Claim Control Screen Data "
		''' <summary>
		''' The name sent is "SaveClaimControlScreenData"; its request and response types come from
		''' the namespace of the same name, as they do for every operation in this class.
		''' </summary>
		Public Function SaveClaimControlScreenData(ByVal request As Messages.ClaimsService.SaveClaimControlScreenData.Request) As Messages.ClaimsService.SaveClaimControlScreenData.Response Implements Interfaces.IClaimsService.SaveClaimControlScreenData
			Return Execute(Of Messages.ClaimsService.SaveClaimControlScreenData.Request, Messages.ClaimsService.SaveClaimControlScreenData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' Callers must use SaveClaimControlScreenData; calling this Begin method raises the
		''' exception at once and leaves the request unsent.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginSaveClaimControlScreenData(ByVal request As Messages.ClaimsService.SaveClaimControlScreenData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginSaveClaimControlScreenData
			Throw New System.NotImplementedException()
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndSaveClaimControlScreenData(ByVal e As System.IAsyncResult) As Messages.ClaimsService.SaveClaimControlScreenData.Response Implements Interfaces.IClaimsService.EndSaveClaimControlScreenData
			' This method never returns normally, so any code placed after a call to it is not
			' reached.
			Throw New System.NotImplementedException()
		End Function
#End Region

#Region " Load Listed Claimants and Drivers "
		''' <summary>
		''' Sends the request as "LoadListedClaimantsAndDrivers", the exact casing of this method's
		''' name, and returns Execute's result as is.
		''' </summary>
		Public Function LoadListedClaimantsAndDrivers(ByVal request As Messages.ClaimsService.LoadListedClaimantsAndDrivers.Request) As Messages.ClaimsService.LoadListedClaimantsAndDrivers.Response Implements Interfaces.IClaimsService.LoadListedClaimantsAndDrivers
			Return Execute(Of Messages.ClaimsService.LoadListedClaimantsAndDrivers.Request, Messages.ClaimsService.LoadListedClaimantsAndDrivers.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' The callback and state parameters follow the usual Begin signature only so this method
		''' matches IClaimsService; neither one is stored.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadListedClaimantsAndDrivers(ByVal request As Messages.ClaimsService.LoadListedClaimantsAndDrivers.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadListedClaimantsAndDrivers
			' Like every Begin method in this class, this throws on any input. The asynchronous
			' pattern cannot be used for any claims operation through this proxy.
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' This End method has no counterpart result to receive, because
		''' BeginLoadListedClaimantsAndDrivers never hands one out.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadListedClaimantsAndDrivers(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadListedClaimantsAndDrivers.Response Implements Interfaces.IClaimsService.EndLoadListedClaimantsAndDrivers
			' Like every End method in this class, this throws whatever IAsyncResult is passed,
			' including Nothing.
			Throw New NotImplementedException
		End Function
#End Region

#Region " Load Listed Claimant Data "
		''' <summary>
		''' The name sent is "LoadListedClaimantData", which differs from the earlier
		''' "LoadListedClaimantsAndDrivers" only in its suffix; each string comes from its own
		''' method and so cannot be confused between them.
		''' </summary>
		Public Function LoadListedClaimantData(ByVal request As Messages.ClaimsService.LoadListedClaimantData.Request) As Messages.ClaimsService.LoadListedClaimantData.Response Implements Interfaces.IClaimsService.LoadListedClaimantData
			Return Execute(Of Messages.ClaimsService.LoadListedClaimantData.Request, Messages.ClaimsService.LoadListedClaimantData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' The exception from this Begin method surfaces before anything is queued, so no work for
		''' LoadListedClaimantData is ever started through it.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadListedClaimantData(ByVal request As Messages.ClaimsService.LoadListedClaimantData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadListedClaimantData
			Throw New NotImplementedException()
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadListedClaimantData(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadListedClaimantData.Response Implements Interfaces.IClaimsService.EndLoadListedClaimantData
			' A LoadListedClaimantData.Response can only come from the synchronous method above;
			' this path always ends in the exception.
			Throw New NotImplementedException
		End Function
#End Region

#Region " Load Listed Person "
		''' <summary>
		''' Sends the request under the name "LoadListedPerson" and returns whatever
		''' LoadListedPerson.Response Execute yields.
		''' </summary>
		Public Function LoadListedPerson(ByVal request As Messages.ClaimsService.LoadListedPerson.Request) As Messages.ClaimsService.LoadListedPerson.Response Implements Interfaces.IClaimsService.LoadListedPerson
			Return Execute(Of Messages.ClaimsService.LoadListedPerson.Request, Messages.ClaimsService.LoadListedPerson.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' This Begin member stays reachable through a reference typed as IClaimsService even
		''' though the editor hides it; the call still throws.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadListedPerson(ByVal request As Messages.ClaimsService.LoadListedPerson.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadListedPerson
			Throw New NotImplementedException()
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadListedPerson(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadListedPerson.Response Implements Interfaces.IClaimsService.EndLoadListedPerson
			' Since e is ignored, passing Nothing produces the same exception as passing a real
			' IAsyncResult.
			Throw New NotImplementedException
		End Function
#End Region

#Region " Load Listed Person Data "
		''' <summary>
		''' The name sent is "LoadListedPersonData"; as with every synchronous method here, a null
		''' request is passed to Execute untouched.
		''' </summary>
		Public Function LoadListedPersonData(ByVal request As Messages.ClaimsService.LoadListedPersonData.Request) As Messages.ClaimsService.LoadListedPersonData.Response Implements Interfaces.IClaimsService.LoadListedPersonData
			Return Execute(Of Messages.ClaimsService.LoadListedPersonData.Request, Messages.ClaimsService.LoadListedPersonData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' Callers must use LoadListedPersonData; this member exists only to fill the interface's
		''' Begin slot for that operation.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadListedPersonData(ByVal request As Messages.ClaimsService.LoadListedPersonData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadListedPersonData
			Throw New NotImplementedException()
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadListedPersonData(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadListedPersonData.Response Implements Interfaces.IClaimsService.EndLoadListedPersonData
			' The response type named here is never produced on this path, since the body is a
			' single throw.
			Throw New NotImplementedException
		End Function
#End Region

#Region " Load Catastrophe "
		''' <summary>
		''' Sends the request as "LoadCatastrophe" and returns Execute's LoadCatastrophe.Response
		''' without touching it.
		''' </summary>
		Public Function LoadCatastrophe(ByVal request As Messages.ClaimsService.LoadCatastrophe.Request) As Messages.ClaimsService.LoadCatastrophe.Response Implements Interfaces.IClaimsService.LoadCatastrophe
			Return Execute(Of Messages.ClaimsService.LoadCatastrophe.Request, Messages.ClaimsService.LoadCatastrophe.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' Calling this Begin method throws before the callback is registered anywhere, so that
		''' callback is never invoked for LoadCatastrophe.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadCatastrophe(ByVal request As Messages.ClaimsService.LoadCatastrophe.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadCatastrophe
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadCatastrophe(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadCatastrophe.Response Implements Interfaces.IClaimsService.EndLoadCatastrophe
			' No IAsyncResult from BeginLoadCatastrophe can exist to be ended here, because that
			' method throws.
			Throw New NotImplementedException
		End Function
#End Region

#Region " Load Catastrophes for Year "
		''' <summary>
		''' The name sent is "LoadCatastrophesForYear"; any year or other value the request carries
		''' goes to Execute unchecked.
		''' </summary>
		Public Function LoadCatastrophesForYear(ByVal request As Messages.ClaimsService.LoadCatastrophesForYear.Request) As Messages.ClaimsService.LoadCatastrophesForYear.Response Implements Interfaces.IClaimsService.LoadCatastrophesForYear
			Return Execute(Of Messages.ClaimsService.LoadCatastrophesForYear.Request, Messages.ClaimsService.LoadCatastrophesForYear.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' The asynchronous form of LoadCatastrophesForYear cannot be used; the exception reaches
		''' the caller at the point of the Begin call.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadCatastrophesForYear(ByVal request As Messages.ClaimsService.LoadCatastrophesForYear.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadCatastrophesForYear
			Throw New NotImplementedException()
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadCatastrophesForYear(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadCatastrophesForYear.Response Implements Interfaces.IClaimsService.EndLoadCatastrophesForYear
			' Ending an operation that never began just raises the same exception; e is never
			' read.
			Throw New NotImplementedException
		End Function
#End Region

#Region "Load Catastrophe Edit"
		''' <summary>
		''' Sends the request as "LoadCatastropheEdit"; the response comes back from Execute with no
		''' further handling here.
		''' </summary>
		Public Function LoadCatastropheEdit(ByVal request As Messages.ClaimsService.LoadCatastropheEdit.Request) As Messages.ClaimsService.LoadCatastropheEdit.Response Implements Interfaces.IClaimsService.LoadCatastropheEdit
			' GetCurrentMethod without parentheses is the same call in Visual Basic, so the name
			' sent is still this method's own, "LoadCatastropheEdit".
			Return Execute(Of Messages.ClaimsService.LoadCatastropheEdit.Request, Messages.ClaimsService.LoadCatastropheEdit.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		''' <summary>
		''' The state object passed as [object] is discarded along with the callback, because the
		''' body throws first.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadCatastropheEdit(ByVal request As Messages.ClaimsService.LoadCatastropheEdit.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadCatastropheEdit
			Throw New NotImplementedException()
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadCatastropheEdit(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadCatastropheEdit.Response Implements Interfaces.IClaimsService.EndLoadCatastropheEdit
			' The parameter e is never examined, so every call to this method ends the same way,
			' with the exception.
			Throw New NotImplementedException()
		End Function
#End Region

#Region "Load Catastrophe List"

		''' <summary>
		''' Sends the LoadCatastropheList request and returns the matching response directly from
		''' Execute.
		''' </summary>
		Public Function LoadCatastropheList(ByVal request As Messages.ClaimsService.LoadCatastropheList.Request) As Messages.ClaimsService.LoadCatastropheList.Response Implements Interfaces.IClaimsService.LoadCatastropheList
			' Same reflection call without parentheses; the name sent is "LoadCatastropheList".
			Return Execute(Of Messages.ClaimsService.LoadCatastropheList.Request, Messages.ClaimsService.LoadCatastropheList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		''' <summary>
		''' Callers wanting a catastrophe list must use the synchronous LoadCatastropheList; this
		''' Begin form raises the exception at once.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadCatastropheList(ByVal request As Messages.ClaimsService.LoadCatastropheList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadCatastropheList
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadCatastropheList(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadCatastropheList.Response Implements Interfaces.IClaimsService.EndLoadCatastropheList
			' No LoadCatastropheList.Response ever comes from this method, since it throws without
			' returning.
			Throw New NotImplementedException
		End Function
#End Region

#Region "Load Catastrophe Combo"

		''' <summary>
		''' Sends the LoadCatastropheCombo request and returns Execute's response unchanged; a null
		''' request is passed along as is.
		''' </summary>
		Public Function LoadCatastropheCombo(ByVal request As Messages.ClaimsService.LoadCatastropheCombo.Request) As Messages.ClaimsService.LoadCatastropheCombo.Response Implements Interfaces.IClaimsService.LoadCatastropheCombo
			' Same reflection call without parentheses; the name sent is "LoadCatastropheCombo".
			Return Execute(Of Messages.ClaimsService.LoadCatastropheCombo.Request, Messages.ClaimsService.LoadCatastropheCombo.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		''' <summary>
		''' This member appears only because IClaimsService declares it, so removing it without
		''' changing the interface would leave that interface member unimplemented.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadCatastropheCombo(ByVal request As Messages.ClaimsService.LoadCatastropheCombo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadCatastropheCombo
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadCatastropheCombo(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadCatastropheCombo.Response Implements Interfaces.IClaimsService.EndLoadCatastropheCombo
			' Because BeginLoadCatastropheCombo never returns, there is no IAsyncResult a caller
			' could validly pass in here.
			Throw New NotImplementedException
		End Function
#End Region

#Region " Delete Catastrophe "
		''' <summary>
		''' The name sent is "DeleteCatastrophe"; no check here confirms that the request identifies
		''' anything before it reaches Execute.
		''' </summary>
		Public Function DeleteCatastrophe(ByVal request As Messages.ClaimsService.DeleteCatastrophe.Request) As Messages.ClaimsService.DeleteCatastrophe.Response Implements Interfaces.IClaimsService.DeleteCatastrophe
			Return Execute(Of Messages.ClaimsService.DeleteCatastrophe.Request, Messages.ClaimsService.DeleteCatastrophe.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' Calling this Begin method leaves the delete request unsent, because the throw comes
		''' before any use of the request.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginDeleteCatastrophe(ByVal request As Messages.ClaimsService.DeleteCatastrophe.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginDeleteCatastrophe
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndDeleteCatastrophe(ByVal e As System.IAsyncResult) As Messages.ClaimsService.DeleteCatastrophe.Response Implements Interfaces.IClaimsService.EndDeleteCatastrophe
			' The DeleteCatastrophe.Response type declared here is only ever returned by the
			' synchronous DeleteCatastrophe.
			Throw New NotImplementedException
		End Function
#End Region

#Region " Save Catastrophe "
		''' <summary>
		''' Sends the request as "SaveCatastrophe" and returns Execute's result without any change
		''' or extra check here.
		''' </summary>
		Public Function SaveCatastrophe(ByVal request As Messages.ClaimsService.SaveCatastrophe.Request) As Messages.ClaimsService.SaveCatastrophe.Response Implements Interfaces.IClaimsService.SaveCatastrophe
			Return Execute(Of Messages.ClaimsService.SaveCatastrophe.Request, Messages.ClaimsService.SaveCatastrophe.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' Callback and state are ignored: the exception is the only outcome of calling this Begin
		''' method.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginSaveCatastrophe(ByVal request As Messages.ClaimsService.SaveCatastrophe.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginSaveCatastrophe
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndSaveCatastrophe(ByVal e As System.IAsyncResult) As Messages.ClaimsService.SaveCatastrophe.Response Implements Interfaces.IClaimsService.EndSaveCatastrophe
			' This method throws for any e, so code that chains Begin and End calls for
			' SaveCatastrophe never receives a result from this path.
			Throw New NotImplementedException
		End Function
#End Region

#Region " Load Feature Personnel "
		''' <summary>
		''' The name sent is "LoadFeaturePersonnel", read from this method at run time at each call.
		''' </summary>
		Public Function LoadFeaturePersonnel(ByVal request As Messages.ClaimsService.LoadFeaturePersonnel.Request) As Messages.ClaimsService.LoadFeaturePersonnel.Response Implements Interfaces.IClaimsService.LoadFeaturePersonnel
			Return Execute(Of Messages.ClaimsService.LoadFeaturePersonnel.Request, Messages.ClaimsService.LoadFeaturePersonnel.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' The asynchronous entry point for LoadFeaturePersonnel throws on any input, so callers
		''' must use the synchronous method.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadFeaturePersonnel(ByVal request As Messages.ClaimsService.LoadFeaturePersonnel.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadFeaturePersonnel
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadFeaturePersonnel(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadFeaturePersonnel.Response Implements Interfaces.IClaimsService.EndLoadFeaturePersonnel
			' No LoadFeaturePersonnel.Response is produced here, because the method always ends in
			' the exception.
			Throw New NotImplementedException
		End Function
#End Region

#Region "Load Feature Initial Reserves"

		''' <summary>
		''' Sends the request as "LoadFeatureInitialReserves"; the result is whatever Execute
		''' returns for the LoadFeatureInitialReserves type pair.
		''' </summary>
		Public Function LoadFeatureInitialReserves(ByVal request As Messages.ClaimsService.LoadFeatureInitialReserves.Request) As Messages.ClaimsService.LoadFeatureInitialReserves.Response Implements Interfaces.IClaimsService.LoadFeatureInitialReserves
			Return Execute(Of Messages.ClaimsService.LoadFeatureInitialReserves.Request, Messages.ClaimsService.LoadFeatureInitialReserves.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' This Begin member exists for the interface's sake only; the exception reaches the caller
		''' before the request is used.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadFeatureInitialReserves(ByVal request As Messages.ClaimsService.LoadFeatureInitialReserves.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadFeatureInitialReserves
			Throw New NotImplementedException()
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadFeatureInitialReserves(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadFeatureInitialReserves.Response Implements Interfaces.IClaimsService.EndLoadFeatureInitialReserves
			' This End method ignores e and raises the exception, so its declared response type is
			' never returned.
			Throw New NotImplementedException()
		End Function

#End Region

#Region " Close Claim Record "
		''' <summary>
		''' Sends the request under the name "CloseClaimRecord" and returns Execute's
		''' CloseClaimRecord.Response as is.
		''' </summary>
		Public Function CloseClaimRecord(ByVal request As Messages.ClaimsService.CloseClaimRecord.Request) As Messages.ClaimsService.CloseClaimRecord.Response Implements Interfaces.IClaimsService.CloseClaimRecord
			Return Execute(Of Messages.ClaimsService.CloseClaimRecord.Request, Messages.ClaimsService.CloseClaimRecord.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' A caller holding only the interface reference still hits this throwing method if it
		''' picks the Begin form of CloseClaimRecord.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginCloseClaimRecord(ByVal request As Messages.ClaimsService.CloseClaimRecord.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginCloseClaimRecord
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndCloseClaimRecord(ByVal e As System.IAsyncResult) As Messages.ClaimsService.CloseClaimRecord.Response Implements Interfaces.IClaimsService.EndCloseClaimRecord
			' Since the body is a single throw, no IAsyncResult passed in, valid or not, changes
			' the outcome.
			Throw New NotImplementedException
		End Function
#End Region

#Region " Zero Claim Reserves "
			''' <summary>
			''' The request and response types both come from the ZeroClaimReserves namespace, so
			''' Execute is asked for exactly the response type this function returns.
			''' </summary>
			Public Function ZeroClaimReserves(ByVal request As Messages.ClaimsService.ZeroClaimReserves.Request) As Messages.ClaimsService.ZeroClaimReserves.Response Implements Interfaces.IClaimsService.ZeroClaimReserves
			' The name sent is "ZeroClaimReserves". The reflection call reads the method name, so
			' the extra indentation of this method has no effect on it.
			Return Execute(Of Messages.ClaimsService.ZeroClaimReserves.Request, Messages.ClaimsService.ZeroClaimReserves.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
			End Function

		''' <summary>
		''' Callers must use ZeroClaimReserves; this Begin method raises the exception before
		''' reading the request, callback or state.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginZeroClaimReserves(ByVal request As Messages.ClaimsService.ZeroClaimReserves.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginZeroClaimReserves
			Throw New NotImplementedException()
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndZeroClaimReserves(ByVal e As System.IAsyncResult) As Messages.ClaimsService.ZeroClaimReserves.Response Implements Interfaces.IClaimsService.EndZeroClaimReserves
			' No ZeroClaimReserves.Response is ever produced on this path.
			Throw New NotImplementedException()
		End Function
#End Region

#Region "Load Close Claim Summary"

		''' <summary>
		''' Sends the request as "LoadCloseClaimSummary", a different string from the earlier
		''' "CloseClaimRecord", since each name comes from its own method.
		''' </summary>
		Public Function LoadCloseClaimSummary(ByVal request As Messages.ClaimsService.LoadCloseClaimSummary.Request) As Messages.ClaimsService.LoadCloseClaimSummary.Response Implements Interfaces.IClaimsService.LoadCloseClaimSummary
			Return Execute(Of Messages.ClaimsService.LoadCloseClaimSummary.Request, Messages.ClaimsService.LoadCloseClaimSummary.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' The exception is raised at the Begin call itself, so no LoadCloseClaimSummary work is
		''' started or queued.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadCloseClaimSummary(ByVal request As Messages.ClaimsService.LoadCloseClaimSummary.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadCloseClaimSummary
			Throw New NotImplementedException()
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadCloseClaimSummary(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadCloseClaimSummary.Response Implements Interfaces.IClaimsService.EndLoadCloseClaimSummary
			' This method throws for every e, so a caller expecting a summary from it gets the
			' exception instead.
			Throw New NotImplementedException()
		End Function
#End Region

#Region "Load Sub-Coverage List"

		''' <summary>
		''' Sends the LoadSubCoverageList request and returns Execute's response unchanged, with no
		''' handling here for a null request.
		''' </summary>
		Public Function LoadSubCoverageList(ByVal request As Messages.ClaimsService.LoadSubCoverageList.Request) As Messages.ClaimsService.LoadSubCoverageList.Response Implements Interfaces.IClaimsService.LoadSubCoverageList
			' Same reflection call without parentheses; the name sent is "LoadSubCoverageList",
			' which keeps the casing of the method name and not the hyphenated region title.
			Return Execute(Of Messages.ClaimsService.LoadSubCoverageList.Request, Messages.ClaimsService.LoadSubCoverageList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		''' <summary>
		''' Callers must use the synchronous LoadSubCoverageList; this Begin form discards its
		''' arguments and throws.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadSubCoverageList(ByVal request As Messages.ClaimsService.LoadSubCoverageList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadSubCoverageList
			Throw New NotImplementedException()
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadSubCoverageList(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadSubCoverageList.Response Implements Interfaces.IClaimsService.EndLoadSubCoverageList
			' Because BeginLoadSubCoverageList never returns an IAsyncResult, no call to this
			' method can receive a result from it.
			Throw New NotImplementedException()
		End Function
#End Region

#Region " Load Litigation "
		''' <summary>
		''' Sends the request as "LoadLitigation" and returns Execute's LoadLitigation.Response
		''' without further steps.
		''' </summary>
		Public Function LoadLitigation(ByVal request As Messages.ClaimsService.LoadLitigation.Request) As Messages.ClaimsService.LoadLitigation.Response Implements Interfaces.IClaimsService.LoadLitigation
			Return Execute(Of Messages.ClaimsService.LoadLitigation.Request, Messages.ClaimsService.LoadLitigation.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' The asynchronous path for LoadLitigation, like every other operation in this class, ends
		''' in the exception at the Begin call.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadLitigation(ByVal request As Messages.ClaimsService.LoadLitigation.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadLitigation
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadLitigation(ByVal e As System.IAsyncResult) As Messages.ClaimsService.LoadLitigation.Response Implements Interfaces.IClaimsService.EndLoadLitigation
			' No LoadLitigation.Response comes from this method, since it throws before any
			' return.
			Throw New NotImplementedException
		End Function
#End Region

	End Class
End Namespace
