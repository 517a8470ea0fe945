' Forwards each synchronous third-party operation of the service contract to the shared Execute
' routine inherited from ProxyBase. These operations cover claim detail loading, the coinsurance
' penalty, address verification, property risk info, and auto discovery and auto info ordering,
' loading, import and report data. Each forwarding method hands over its request unchanged,
' together with its own method name read at run time through reflection, and returns whatever
' Execute produces as the matching response type. The Begin/End asynchronous pairs exist to
' satisfy the interface, and every one shown throws NotImplementedException, so callers have to
' use the synchronous members. No state is held in this part of the class.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.ThirdPartyService
Imports Diamond.Common.Services.Messages.ThirdPartyService.ImportAutoDiscovery
Imports Diamond.Common.Services.Messages.ThirdPartyService.ImportAutoPolicy
Imports Diamond.Common.Services.Proxies
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Diamond.Common.Services.Messages.ThirdPartyService.CustomerInterface

Namespace Global.Diamond.Common.Services.Proxies
	
	Partial Public Class ThirdPartyServiceProxy
		Inherits ProxyBase
		Implements IThirdPartyService 
		''' <summary>
		''' EditorBrowsableState.Never keeps this member out of IntelliSense listings, but it still
		''' compiles when called directly; it then throws NotImplementedException at once, so the
		''' callback is never invoked and the state object is never used.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginXactwareSaveClaimDetail(request As XactwareSaveClaimDetail.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginXactwareSaveClaimDetail
			Throw New NotImplementedException()
		End Function
		
		''' <summary>
		''' Throws whatever IAsyncResult is passed, including Nothing, because no Begin method in
		''' this class ever produces one to complete.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndXactwareSaveClaimDetail(e As IAsyncResult) As XactwareSaveClaimDetail.Response Implements IThirdPartyService.EndXactwareSaveClaimDetail
			Throw New NotImplementedException()
		End Function
		
		''' <summary>
		''' Works as every synchronous member here does: the request goes to Execute untouched, and
		''' the two type arguments fix what Execute accepts and what it returns, so the response
		''' type must stay in step with the function's return type.
		''' </summary>
		Public Function XactwareLoadClaimDetail(request As XactwareLoadClaimDetail.Request) As XactwareLoadClaimDetail.Response Implements IThirdPartyService.XactwareLoadClaimDetail
			' GetCurrentMethod().Name yields the plain method name "XactwareLoadClaimDetail", so
			' the operation name Execute receives is tied to this function's own name, and
			' renaming the function changes the string passed.
			Return MyBase.Execute(Of XactwareLoadClaimDetail.Request, XactwareLoadClaimDetail.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		
		''' <summary>
		''' Like the other Begin members, this fails immediately instead of starting work, so a
		''' caller expecting a later callback would get an exception instead.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginXactwareLoadClaimDetail(request As XactwareLoadClaimDetail.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginXactwareLoadClaimDetail
			Throw New NotImplementedException()
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndXactwareLoadClaimDetail(e As IAsyncResult) As XactwareLoadClaimDetail.Response Implements IThirdPartyService.EndXactwareLoadClaimDetail
			Throw New NotImplementedException()
		End Function
		
		''' <summary>
		''' Execute receives the operation name "CalculateCoInsurancePenalty" and hands back the
		''' typed response, which this method returns without checking or changing it.
		''' </summary>
		Public Function CalculateCoInsurancePenalty(request As CalculateCoInsurancePenalty.Request) As CalculateCoInsurancePenalty.Response Implements IThirdPartyService.CalculateCoInsurancePenalty
			Return MyBase.Execute(Of CalculateCoInsurancePenalty.Request, CalculateCoInsurancePenalty.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		
		''' <summary>
		''' Throws before touching the request, so nothing is sent and no result is ever produced
		''' for the matching End call.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginCalculateCoInsurancePenalty(request As CalculateCoInsurancePenalty.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginCalculateCoInsurancePenalty
			Throw New NotImplementedException()
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndCalculateCoInsurancePenalty(e As IAsyncResult) As CalculateCoInsurancePenalty.Response Implements IThirdPartyService.EndCalculateCoInsurancePenalty
			Throw New NotImplementedException()
		End Function
		
		''' <summary>
		''' Forwards under the name "ExecuteGenericCustomerInterface"; any exception raised inside
		''' Execute reaches the caller directly, because no handling surrounds the call.
		''' </summary>
		Public Function ExecuteGenericCustomerInterface(request As ExecuteGenericCustomerInterface.Request) As ExecuteGenericCustomerInterface.Response Implements IThirdPartyService.ExecuteGenericCustomerInterface
			Return MyBase.Execute(Of ExecuteGenericCustomerInterface.Request, ExecuteGenericCustomerInterface.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		
		''' <summary>
		''' Passes the request to Execute under the operation name "VerifyAddress" and returns its
		''' VerifyAddress.Response as is.
		''' </summary>
		Public Function VerifyAddress(request As VerifyAddress.Request) As VerifyAddress.Response Implements IThirdPartyService.VerifyAddress
			Return MyBase.Execute(Of VerifyAddress.Request, VerifyAddress.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		
		''' <summary>
		''' Forwards under "OrderPropertyRiskInfo"; the request object is handed over by reference,
		''' so the method itself makes no copy of it.
		''' </summary>
		Public Function OrderPropertyRiskInfo(request As OrderPropertyRiskInfo.Request) As OrderPropertyRiskInfo.Response Implements IThirdPartyService.OrderPropertyRiskInfo
			Return MyBase.Execute(Of OrderPropertyRiskInfo.Request, OrderPropertyRiskInfo.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		
		''' <summary>
		''' The asynchronous form of OrderPropertyRiskInfo always throws, so the synchronous member
		''' just above is the only working path for this operation.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginOrderPropertyRiskInfo(request As OrderPropertyRiskInfo.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginOrderPropertyRiskInfo
			Throw New NotImplementedException()
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndOrderPropertyRiskInfo(e As IAsyncResult) As OrderPropertyRiskInfo.Response Implements IThirdPartyService.EndOrderPropertyRiskInfo
			Throw New NotImplementedException()
		End Function
		
		''' <summary>
		''' Forwards under "LoadPropertyRiskInfoTransmissions" and returns the response unchanged.
		''' </summary>
		Public Function LoadPropertyRiskInfoTransmissions(request As LoadPropertyRiskInfoTransmissions.Request) As LoadPropertyRiskInfoTransmissions.Response Implements IThirdPartyService.LoadPropertyRiskInfoTransmissions
			Return MyBase.Execute(Of LoadPropertyRiskInfoTransmissions.Request, LoadPropertyRiskInfoTransmissions.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadPropertyRiskInfoTransmissions(request As LoadPropertyRiskInfoTransmissions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginLoadPropertyRiskInfoTransmissions
			Throw New NotImplementedException()
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadPropertyRiskInfoTransmissions(e As IAsyncResult) As LoadPropertyRiskInfoTransmissions.Response Implements IThirdPartyService.EndLoadPropertyRiskInfoTransmissions
			Throw New NotImplementedException()
		End Function
		
		''' <summary>
		''' Forwards under "CreatePropertyRiskInfoReportData"; the second type argument is what
		''' makes Execute return a CreatePropertyRiskInfoReportData.Response instead of some other
		''' response type.
		''' </summary>
		Public Function CreatePropertyRiskInfoReportData(request As CreatePropertyRiskInfoReportData.Request) As CreatePropertyRiskInfoReportData.Response Implements IThirdPartyService.CreatePropertyRiskInfoReportData
			Return MyBase.Execute(Of CreatePropertyRiskInfoReportData.Request, CreatePropertyRiskInfoReportData.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginCreatePropertyRiskInfoReportData(request As CreatePropertyRiskInfoReportData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginCreatePropertyRiskInfoReportData
			Throw New NotImplementedException()
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndCreatePropertyRiskInfoReportData(e As IAsyncResult) As CreatePropertyRiskInfoReportData.Response Implements IThirdPartyService.EndCreatePropertyRiskInfoReportData
			Throw New NotImplementedException()
		End Function
		
		''' <summary>
		''' Forwards under "OrderAutoDiscovery"; because the name comes from reflection and not a
		''' literal, copying this body into another method would silently send that other method's
		''' name.
		''' </summary>
		Public Function OrderAutoDiscovery(request As OrderAutoDiscovery.Request) As OrderAutoDiscovery.Response Implements IThirdPartyService.OrderAutoDiscovery
			Return MyBase.Execute(Of OrderAutoDiscovery.Request, OrderAutoDiscovery.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		
		''' <summary>
		''' Unconditionally throws, so any callback supplied here is never scheduled.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginOrderAutoDiscovery(request As OrderAutoDiscovery.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginOrderAutoDiscovery
			Throw New NotImplementedException()
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndOrderAutoDiscovery(e As IAsyncResult) As OrderAutoDiscovery.Response Implements IThirdPartyService.EndOrderAutoDiscovery
			Throw New NotImplementedException()
		End Function
		
		''' <summary>
		''' Forwards under "LoadAutoDiscoveryTransmissions" and returns the response unchanged.
		''' </summary>
		Public Function LoadAutoDiscoveryTransmissions(request As LoadAutoDiscoveryTransmissions.Request) As LoadAutoDiscoveryTransmissions.Response Implements IThirdPartyService.LoadAutoDiscoveryTransmissions
			Return MyBase.Execute(Of LoadAutoDiscoveryTransmissions.Request, LoadAutoDiscoveryTransmissions.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadAutoDiscoveryTransmissions(request As LoadAutoDiscoveryTransmissions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginLoadAutoDiscoveryTransmissions
			Throw New NotImplementedException()
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadAutoDiscoveryTransmissions(e As IAsyncResult) As LoadAutoDiscoveryTransmissions.Response Implements IThirdPartyService.EndLoadAutoDiscoveryTransmissions
			Throw New NotImplementedException()
		End Function
		
		''' <summary>
		''' Forwards under "LoadAutoDiscoveryScreenData"; Execute gets the request exactly as the
		''' caller built it.
		''' </summary>
		Public Function LoadAutoDiscoveryScreenData(request As LoadAutoDiscoveryScreenData.Request) As LoadAutoDiscoveryScreenData.Response Implements IThirdPartyService.LoadAutoDiscoveryScreenData
			Return MyBase.Execute(Of LoadAutoDiscoveryScreenData.Request, LoadAutoDiscoveryScreenData.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadAutoDiscoveryScreenData(request As LoadAutoDiscoveryScreenData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginLoadAutoDiscoveryScreenData
			Throw New NotImplementedException()
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadAutoDiscoveryScreenData(e As IAsyncResult) As LoadAutoDiscoveryScreenData.Response Implements IThirdPartyService.EndLoadAutoDiscoveryScreenData
			Throw New NotImplementedException()
		End Function
		
		''' <summary>
		''' The function name matches its request type's name, and the type arguments name the
		''' ImportAutoDiscovery message types explicitly; Execute receives the name
		''' "ImportAutoDiscovery".
		''' </summary>
		Public Function ImportAutoDiscovery(request As ImportAutoDiscovery.Request) As ImportAutoDiscovery.Response Implements IThirdPartyService.ImportAutoDiscovery
			Return MyBase.Execute(Of ImportAutoDiscovery.Request, ImportAutoDiscovery.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginImportAutoDiscovery(request As ImportAutoDiscovery.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginImportAutoDiscovery
			Throw New NotImplementedException()
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndImportAutoDiscovery(e As IAsyncResult) As ImportAutoDiscovery.Response Implements IThirdPartyService.EndImportAutoDiscovery
			Throw New NotImplementedException()
		End Function
		
		''' <summary>
		''' Forwards under "OrderAutoInfo" and returns the OrderAutoInfo.Response from Execute.
		''' </summary>
		Public Function OrderAutoInfo(request As OrderAutoInfo.Request) As OrderAutoInfo.Response Implements IThirdPartyService.OrderAutoInfo
			Return MyBase.Execute(Of OrderAutoInfo.Request, OrderAutoInfo.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginOrderAutoInfo(request As OrderAutoInfo.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginOrderAutoInfo
			Throw New NotImplementedException()
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndOrderAutoInfo(e As IAsyncResult) As OrderAutoInfo.Response Implements IThirdPartyService.EndOrderAutoInfo
			Throw New NotImplementedException()
		End Function
		
		''' <summary>
		''' Forwards under "LoadAutoInfoTransmissions" and returns the response unchanged.
		''' </summary>
		Public Function LoadAutoInfoTransmissions(request As LoadAutoInfoTransmissions.Request) As LoadAutoInfoTransmissions.Response Implements IThirdPartyService.LoadAutoInfoTransmissions
			Return MyBase.Execute(Of LoadAutoInfoTransmissions.Request, LoadAutoInfoTransmissions.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadAutoInfoTransmissions(request As LoadAutoInfoTransmissions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginLoadAutoInfoTransmissions
			Throw New NotImplementedException()
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadAutoInfoTransmissions(e As IAsyncResult) As LoadAutoInfoTransmissions.Response Implements IThirdPartyService.EndLoadAutoInfoTransmissions
			Throw New NotImplementedException()
		End Function
		
		''' <summary>
		''' Forwards under "SaveAutoDiscoveryTransmissions" to the same Execute routine as the other
		''' operations.
		''' </summary>
		Public Function SaveAutoDiscoveryTransmissions(request As SaveAutoDiscoveryTransmissions.Request) As SaveAutoDiscoveryTransmissions.Response Implements IThirdPartyService.SaveAutoDiscoveryTransmissions
			Return MyBase.Execute(Of SaveAutoDiscoveryTransmissions.Request, SaveAutoDiscoveryTransmissions.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		
		''' <summary>
		''' This Begin member carries no EditorBrowsable attribute, so it does show in IntelliSense,
		''' yet it throws NotImplementedException just like the hidden ones.
		''' </summary>
		Public Function BeginSaveAutoDiscoveryTransmissions(request As SaveAutoDiscoveryTransmissions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginSaveAutoDiscoveryTransmissions
			Throw New NotImplementedException()
		End Function
		
		''' <summary>
		''' Also carries no EditorBrowsable attribute and also throws regardless of the IAsyncResult
		''' passed in.
		''' </summary>
		Public Function EndSaveAutoDiscoveryTransmissions(e As IAsyncResult) As SaveAutoDiscoveryTransmissions.Response Implements IThirdPartyService.EndSaveAutoDiscoveryTransmissions
			Throw New NotImplementedException()
		End Function
		
		''' <summary>
		''' Forwards under "CreateAutoInfoReportData" and returns the response unchanged.
		''' </summary>
		Public Function CreateAutoInfoReportData(request As CreateAutoInfoReportData.Request) As CreateAutoInfoReportData.Response Implements IThirdPartyService.CreateAutoInfoReportData
			Return MyBase.Execute(Of CreateAutoInfoReportData.Request, CreateAutoInfoReportData.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginCreateAutoInfoReportData(request As CreateAutoInfoReportData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginCreateAutoInfoReportData
			Throw New NotImplementedException()
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndCreateAutoInfoReportData(e As IAsyncResult) As CreateAutoInfoReportData.Response Implements IThirdPartyService.EndCreateAutoInfoReportData
			Throw New NotImplementedException()
		End Function
		
		''' <summary>
		''' Forwards under "NSDVerification" and returns whatever response Execute builds.
		''' </summary>
		Public Function NSDVerification(request As NSDVerification.Request) As NSDVerification.Response Implements IThirdPartyService.NSDVerification
			Return MyBase.Execute(Of NSDVerification.Request, NSDVerification.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginNSDVerification(request As NSDVerification.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IThirdPartyService.BeginNSDVerification
			Throw New NotImplementedException()
		End Function
		
		''' <summary>
		''' Throws at once, like every End member in this class, so the NSDVerification response can
		''' only be obtained through the synchronous call.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndNSDVerification(e As IAsyncResult) As NSDVerification.Response Implements IThirdPartyService.EndNSDVerification
			Throw New NotImplementedException()
		End Function
		
	End Class
	
End Namespace
