' Exposes claims-service operations (salvage auctions, subrogation, contractors, negotiations,
' drivers, claim searches and imports) as synchronous calls on a proxy that derives from ProxyBase
' and implements IClaimsService. Each synchronous method forwards its typed request, together with
' its own method name read at run time, to the inherited generic Execute and returns whatever
' response Execute yields. The Begin/End pairs exist only to satisfy the asynchronous members of
' IClaimsService; each throws NotImplementedException, and EditorBrowsable(Never) hides it from
' completion lists. No state is kept in these members and no call order is required between them.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.ClaimsService

Namespace Global.Diamond.Common.Services.Proxies
Partial Public Class ClaimsServiceProxy
	Inherits ProxyBase
	Implements IClaimsService

#Region " Public Methods "
	''' <summary>
	''' Asynchronous start for the subrogation notes stream reader. It is hidden from editor
	''' completion lists and raises NotImplementedException as soon as it is called, so it never
	''' uses the callback or state object.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginProcessSubroNotesStreamReader(ByVal request As ProcessSubroNotesStreamReader.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginProcessSubroNotesStreamReader
		Throw New NotImplementedException
	End Function

	''' <summary>
	''' Matching end call for the stream reader pair. It also throws at once, so no IAsyncResult
	''' obtained elsewhere can be turned into a ProcessSubroNotesStreamReader response through this
	''' proxy.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndProcessSubroNotesStreamReader(ByVal e As System.IAsyncResult) As ProcessSubroNotesStreamReader.Response Implements IClaimsService.EndProcessSubroNotesStreamReader
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Reflection.MethodBase.GetCurrentMethod.Name yields the proxy method's own name
	''' ("ProcessEOPSubro" here), not the interface member named in Implements. Renaming this method
	''' changes the string handed to Execute even though the interface binding still compiles, so
	''' method names in this class must be kept in step with whatever Execute uses that name for.
	''' </summary>
	Public Function ProcessEOPSubro(ByVal request As ProcessEOPSubro.Request) As ProcessEOPSubro.Response Implements Interfaces.IClaimsService.ProcessEOPSubro
		Return Me.Execute(Of ProcessEOPSubro.Request, ProcessEOPSubro.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' The bracketed [object] parameter is the standard asynchronous state argument; brackets are
	''' needed because Object is a reserved word in Visual Basic. Calling this throws, so the state
	''' value is never stored or returned.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginProcessEOPSubro(ByVal request As ProcessEOPSubro.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginProcessEOPSubro
		Throw New NotImplementedException
	End Function

	''' <summary>
	''' Throws before reading the IAsyncResult, so callers wanting a ProcessEOPSubro response must
	''' use the synchronous ProcessEOPSubro method.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndProcessEOPSubro(ByVal e As System.IAsyncResult) As ProcessEOPSubro.Response Implements IClaimsService.EndProcessEOPSubro
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' The two type arguments are the Request and Response nested types of the same
	''' LoadSalvageAuctions message class that the parameter and return type use, so Execute is
	''' asked for exactly the response type this method returns.
	''' </summary>
	Public Function LoadSalvageAuctions(ByVal request As LoadSalvageAuctions.Request) As LoadSalvageAuctions.Response Implements Interfaces.IClaimsService.LoadSalvageAuctions
		Return Me.Execute(Of LoadSalvageAuctions.Request, LoadSalvageAuctions.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' Hidden asynchronous start for loading salvage auctions; it throws NotImplementedException on
	''' every call regardless of its arguments.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginLoadSalvageAuctions(ByVal request As LoadSalvageAuctions.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadSalvageAuctions
		Throw New NotImplementedException
	End Function

	''' <summary>
	''' Hidden end call for loading salvage auctions; it throws before touching the IAsyncResult it
	''' is given.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndLoadSalvageAuctions(ByVal e As System.IAsyncResult) As LoadSalvageAuctions.Response Implements IClaimsService.EndLoadSalvageAuctions
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' The request is passed to Execute unchanged, with no null check or validation in this method,
	''' so a Nothing request reaches Execute as it is and any handling of it happens there.
	''' </summary>
	Public Function SaveSalvageAuction(ByVal request As SaveSalvageAuction.Request) As SaveSalvageAuction.Response Implements Interfaces.IClaimsService.SaveSalvageAuction
		Return Me.Execute(Of SaveSalvageAuction.Request, SaveSalvageAuction.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' Present only to satisfy IClaimsService.BeginSaveSalvageAuction; invoking it raises
	''' NotImplementedException.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginSaveSalvageAuction(ByVal request As SaveSalvageAuction.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginSaveSalvageAuction
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndSaveSalvageAuction(ByVal e As System.IAsyncResult) As SaveSalvageAuction.Response Implements IClaimsService.EndSaveSalvageAuction
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Same forwarding shape as the other salvage-auction calls; the operation name sent is
	''' "ValidateSalvageAuction", taken from this method at run time rather than from a literal.
	''' </summary>
	Public Function ValidateSalvageAuction(ByVal request As ValidateSalvageAuction.Request) As ValidateSalvageAuction.Response Implements Interfaces.IClaimsService.ValidateSalvageAuction
		Return Me.Execute(Of ValidateSalvageAuction.Request, ValidateSalvageAuction.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' Hidden asynchronous start for validation; it always throws, so no validation work is started
	''' through this route.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginValidateSalvageAuction(ByVal request As ValidateSalvageAuction.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginValidateSalvageAuction
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndValidateSalvageAuction(ByVal e As System.IAsyncResult) As ValidateSalvageAuction.Response Implements IClaimsService.EndValidateSalvageAuction
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' The response from Execute is returned directly without wrapping, and nothing here catches
	''' exceptions, so any failure raised inside Execute reaches the caller of ImportTransactions
	''' unchanged.
	''' </summary>
	Public Function ImportTransactions(ByVal request As ImportTransactions.Request) As ImportTransactions.Response Implements Interfaces.IClaimsService.ImportTransactions
		Return Me.Execute(Of ImportTransactions.Request, ImportTransactions.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' Hidden asynchronous start for importing transactions; it throws immediately and never
	''' invokes the supplied callback.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginImportTransactions(ByVal request As ImportTransactions.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginImportTransactions
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndImportTransactions(ByVal e As System.IAsyncResult) As ImportTransactions.Response Implements IClaimsService.EndImportTransactions
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Forwards the static-data request the same way; the response object Execute produces is
	''' handed back as is.
	''' </summary>
	Public Function LoadSalvageAuctionStaticData(ByVal request As LoadSalvageAuctionStaticData.Request) As LoadSalvageAuctionStaticData.Response Implements Interfaces.IClaimsService.LoadSalvageAuctionStaticData
		Return Me.Execute(Of LoadSalvageAuctionStaticData.Request, LoadSalvageAuctionStaticData.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' Hidden asynchronous start for salvage auction static data; raises NotImplementedException.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginLoadSalvageAuctionStaticData(ByVal request As LoadSalvageAuctionStaticData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadSalvageAuctionStaticData
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndLoadSalvageAuctionStaticData(ByVal e As System.IAsyncResult) As LoadSalvageAuctionStaticData.Response Implements IClaimsService.EndLoadSalvageAuctionStaticData
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Forwards the notification request under the name "ProcessSalvageAuctionNotification" and
	''' returns Execute's result with no further processing in this class.
	''' </summary>
	Public Function ProcessSalvageAuctionNotification(ByVal request As ProcessSalvageAuctionNotification.Request) As ProcessSalvageAuctionNotification.Response Implements Interfaces.IClaimsService.ProcessSalvageAuctionNotification
		Return Me.Execute(Of ProcessSalvageAuctionNotification.Request, ProcessSalvageAuctionNotification.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' Hidden asynchronous start for salvage auction notifications; throws on every call.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginProcessSalvageAuctionNotification(ByVal request As ProcessSalvageAuctionNotification.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginProcessSalvageAuctionNotification
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndProcessSalvageAuctionNotification(ByVal e As System.IAsyncResult) As ProcessSalvageAuctionNotification.Response Implements IClaimsService.EndProcessSalvageAuctionNotification
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Forwards the personnel-info request to Execute; this method adds nothing to the request and
	''' does not inspect the response.
	''' </summary>
	Public Function GetAdditionalPersonnelInfo(ByVal request As GetAdditionalPersonnelInfo.Request) As GetAdditionalPersonnelInfo.Response Implements Interfaces.IClaimsService.GetAdditionalPersonnelInfo
		Return Me.Execute(Of GetAdditionalPersonnelInfo.Request, GetAdditionalPersonnelInfo.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' Hidden asynchronous start for additional personnel info; it throws, so only the synchronous
	''' GetAdditionalPersonnelInfo yields a response.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginGetAdditionalPersonnelInfo(ByVal request As GetAdditionalPersonnelInfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginGetAdditionalPersonnelInfo
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndGetAdditionalPersonnelInfo(ByVal e As System.IAsyncResult) As GetAdditionalPersonnelInfo.Response Implements IClaimsService.EndGetAdditionalPersonnelInfo
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Forwards the driver request to Execute under the name "LoadDrivers" and returns the typed
	''' response.
	''' </summary>
	Public Function LoadDrivers(ByVal request As LoadDrivers.Request) As LoadDrivers.Response Implements Interfaces.IClaimsService.LoadDrivers
		Return Me.Execute(Of LoadDrivers.Request, LoadDrivers.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' Hidden asynchronous start for loading drivers; throws NotImplementedException.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginLoadDrivers(ByVal request As LoadDrivers.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadDrivers
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndLoadDrivers(ByVal e As System.IAsyncResult) As LoadDrivers.Response Implements IClaimsService.EndLoadDrivers
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Forwards the vehicle-operator request; the generic arguments pin Execute to the
	''' LoadVehicleOperator message pair.
	''' </summary>
	Public Function LoadVehicleOperator(ByVal request As LoadVehicleOperator.Request) As LoadVehicleOperator.Response Implements Interfaces.IClaimsService.LoadVehicleOperator
		Return Me.Execute(Of LoadVehicleOperator.Request, LoadVehicleOperator.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' Hidden asynchronous start for loading a vehicle operator; throws before reading any
	''' argument.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginLoadVehicleOperator(ByVal request As LoadVehicleOperator.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadVehicleOperator
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndLoadVehicleOperator(ByVal e As System.IAsyncResult) As LoadVehicleOperator.Response Implements IClaimsService.EndLoadVehicleOperator
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Forwards the search request to Execute; no paging, filtering or result shaping happens in
	''' this method.
	''' </summary>
	Public Function SearchClaims(ByVal request As SearchClaims.Request) As SearchClaims.Response Implements Interfaces.IClaimsService.SearchClaims
		Return Me.Execute(Of SearchClaims.Request, SearchClaims.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' Hidden asynchronous start for claim searches; throws on every call.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginSearchClaims(ByVal request As SearchClaims.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginSearchClaims
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndSearchClaims(ByVal e As System.IAsyncResult) As SearchClaims.Response Implements IClaimsService.EndSearchClaims
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Forwards the legacy-claim import request to Execute under the name "ImportLegacyClaims" and
	''' returns its response.
	''' </summary>
	Public Function ImportLegacyClaims(ByVal request As ImportLegacyClaims.Request) As ImportLegacyClaims.Response Implements Interfaces.IClaimsService.ImportLegacyClaims
		Return Me.Execute(Of ImportLegacyClaims.Request, ImportLegacyClaims.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' Hidden asynchronous start for importing legacy claims; raises NotImplementedException.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginImportLegacyClaims(ByVal request As ImportLegacyClaims.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginImportLegacyClaims
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndImportLegacyClaims(ByVal e As System.IAsyncResult) As ImportLegacyClaims.Response Implements IClaimsService.EndImportLegacyClaims
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Forwards the test import-file request using the same Execute pattern as every other
	''' synchronous operation here.
	''' </summary>
	Public Function CreateTestLegacyClaimImportFile(ByVal request As CreateTestLegacyClaimImportFile.Request) As CreateTestLegacyClaimImportFile.Response Implements Interfaces.IClaimsService.CreateTestLegacyClaimImportFile
		Return Me.Execute(Of CreateTestLegacyClaimImportFile.Request, CreateTestLegacyClaimImportFile.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' Hidden asynchronous start for creating the test import file; throws immediately.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginCreateTestLegacyClaimImportFile(ByVal request As CreateTestLegacyClaimImportFile.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginCreateTestLegacyClaimImportFile
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndCreateTestLegacyClaimImportFile(ByVal e As System.IAsyncResult) As CreateTestLegacyClaimImportFile.Response Implements IClaimsService.EndCreateTestLegacyClaimImportFile
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Forwards the request under the name "ValidateAndAssignDefaultSubroAdjuster"; this method
	''' makes no assignment itself and only returns what Execute produces.
	''' </summary>
	Public Function ValidateAndAssignDefaultSubroAdjuster(ByVal request As ValidateAndAssignDefaultSubroAdjuster.Request) As ValidateAndAssignDefaultSubroAdjuster.Response Implements Interfaces.IClaimsService.ValidateAndAssignDefaultSubroAdjuster
		Return Me.Execute(Of ValidateAndAssignDefaultSubroAdjuster.Request, ValidateAndAssignDefaultSubroAdjuster.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' Hidden asynchronous start for the subrogation adjuster operation; throws on every call.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginValidateAndAssignDefaultSubroAdjuster(ByVal request As ValidateAndAssignDefaultSubroAdjuster.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginValidateAndAssignDefaultSubroAdjuster
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndValidateAndAssignDefaultSubroAdjuster(ByVal e As System.IAsyncResult) As ValidateAndAssignDefaultSubroAdjuster.Response Implements IClaimsService.EndValidateAndAssignDefaultSubroAdjuster
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Forwards the LoadDCPolicy request pair to Execute; the name sent is "LoadDCPolicy" as it
	''' stands.
	''' </summary>
	Public Function LoadDCPolicy(ByVal request As LoadDCPolicy.Request) As LoadDCPolicy.Response Implements Interfaces.IClaimsService.LoadDCPolicy
		Return Me.Execute(Of LoadDCPolicy.Request, LoadDCPolicy.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' Hidden asynchronous start for LoadDCPolicy; raises NotImplementedException.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginLoadDCPolicy(ByVal request As LoadDCPolicy.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadDCPolicy
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndLoadDCPolicy(ByVal e As System.IAsyncResult) As LoadDCPolicy.Response Implements IClaimsService.EndLoadDCPolicy
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Forwards the contractor-list request and returns Execute's response unchanged.
	''' </summary>
	Public Function LoadClaimContractorList(ByVal request As LoadClaimContractorList.Request) As LoadClaimContractorList.Response Implements Interfaces.IClaimsService.LoadClaimContractorList
		Return Me.Execute(Of LoadClaimContractorList.Request, LoadClaimContractorList.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' Hidden asynchronous start for the contractor list; throws before using the callback.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginLoadClaimContractorList(ByVal request As LoadClaimContractorList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadClaimContractorList
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndLoadClaimContractorList(ByVal e As System.IAsyncResult) As LoadClaimContractorList.Response Implements IClaimsService.EndLoadClaimContractorList
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Forwards the single-contractor request under the name "LoadClaimContractor", distinct from
	''' the list operation above because the name comes from each method itself.
	''' </summary>
	Public Function LoadClaimContractor(ByVal request As LoadClaimContractor.Request) As LoadClaimContractor.Response Implements Interfaces.IClaimsService.LoadClaimContractor
		Return Me.Execute(Of LoadClaimContractor.Request, LoadClaimContractor.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginLoadClaimContractor(ByVal request As LoadClaimContractor.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadClaimContractor
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndLoadClaimContractor(ByVal e As System.IAsyncResult) As LoadClaimContractor.Response Implements IClaimsService.EndLoadClaimContractor
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Forwards the contractor save request; any persistence happens beyond this proxy, and this
	''' method only returns the response.
	''' </summary>
	Public Function SaveClaimContractor(ByVal request As SaveClaimContractor.Request) As SaveClaimContractor.Response Implements Interfaces.IClaimsService.SaveClaimContractor
		Return Me.Execute(Of SaveClaimContractor.Request, SaveClaimContractor.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginSaveClaimContractor(ByVal request As SaveClaimContractor.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginSaveClaimContractor
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndSaveClaimContractor(ByVal e As System.IAsyncResult) As SaveClaimContractor.Response Implements IClaimsService.EndSaveClaimContractor
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Forwards the agency lookup request to Execute and returns the typed response.
	''' </summary>
	Public Function ClaimsLookupByAgency(ByVal request As ClaimsLookupByAgency.Request) As ClaimsLookupByAgency.Response Implements Interfaces.IClaimsService.ClaimsLookupByAgency
		Return Me.Execute(Of ClaimsLookupByAgency.Request, ClaimsLookupByAgency.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginClaimsLookupByAgency(ByVal request As ClaimsLookupByAgency.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginClaimsLookupByAgency
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndClaimsLookupByAgency(ByVal e As System.IAsyncResult) As ClaimsLookupByAgency.Response Implements IClaimsService.EndClaimsLookupByAgency
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Forwards the claim denial request; the result, including any failure Execute raises, passes
	''' straight back to the caller.
	''' </summary>
	Public Function DenyClaim(ByVal request As DenyClaim.Request) As DenyClaim.Response Implements Interfaces.IClaimsService.DenyClaim
		Return Me.Execute(Of DenyClaim.Request, DenyClaim.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginDenyClaim(ByVal request As DenyClaim.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginDenyClaim
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndDenyClaim(ByVal e As System.IAsyncResult) As DenyClaim.Response Implements IClaimsService.EndDenyClaim
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Forwards the feature denial request under the name "DenyFeature", using the DenyFeature
	''' message pair.
	''' </summary>
	Public Function DenyFeature(ByVal request As DenyFeature.Request) As DenyFeature.Response Implements Interfaces.IClaimsService.DenyFeature
		Return Me.Execute(Of DenyFeature.Request, DenyFeature.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginDenyFeature(ByVal request As DenyFeature.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginDenyFeature
		Throw New NotImplementedException
	End Function

	<EditorBrowsable(EditorBrowsableState.Never)> Public Function EndDenyFeature(ByVal e As System.IAsyncResult) As DenyFeature.Response Implements IClaimsService.EndDenyFeature
		Throw New NotImplementedException
	End Function
	''' <summary>
	''' Forwards the explanation-of-benefits default request; from here on the synchronous
	''' operations use the same Execute forwarding without hidden asynchronous companions in this
	''' class.
	''' </summary>
	Public Function DefaultExplanationOfBenefits(ByVal request As DefaultExplanationOfBenefits.Request) As DefaultExplanationOfBenefits.Response Implements Interfaces.IClaimsService.DefaultExplanationOfBenefits
		Return Me.Execute(Of DefaultExplanationOfBenefits.Request, DefaultExplanationOfBenefits.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function
	''' <summary>
	''' Forwards the negotiation validation request; the name sent is "ClaimNegotiationValidation".
	''' </summary>
	Public Function ClaimNegotiationValidation(ByVal request As ClaimNegotiationValidation.Request) As ClaimNegotiationValidation.Response Implements Interfaces.IClaimsService.ClaimNegotiationValidation
		Return Me.Execute(Of ClaimNegotiationValidation.Request, ClaimNegotiationValidation.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function
	''' <summary>
	''' Forwards the PIP negotiation check under the name "ClaimPIPNegotiationValid", which differs
	''' from the non-PIP validation name.
	''' </summary>
	Public Function ClaimPIPNegotiationValid(ByVal request As ClaimPIPNegotiationValid.Request) As ClaimPIPNegotiationValid.Response Implements Interfaces.IClaimsService.ClaimPIPNegotiationValid
		Return Me.Execute(Of ClaimPIPNegotiationValid.Request, ClaimPIPNegotiationValid.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function
	''' <summary>
	''' Forwards the negotiation save request and returns the SaveClaimNegotiation response.
	''' </summary>
	Public Function SaveClaimNegotiation(ByVal request As SaveClaimNegotiation.Request) As SaveClaimNegotiation.Response Implements Interfaces.IClaimsService.SaveClaimNegotiation
		Return Me.Execute(Of SaveClaimNegotiation.Request, SaveClaimNegotiation.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function
	''' <summary>
	''' Forwards the PIP negotiation save request using its own message pair.
	''' </summary>
	Public Function SaveClaimPIPNegotiation(ByVal request As SaveClaimPIPNegotiation.Request) As SaveClaimPIPNegotiation.Response Implements Interfaces.IClaimsService.SaveClaimPIPNegotiation
		Return Me.Execute(Of SaveClaimPIPNegotiation.Request, SaveClaimPIPNegotiation.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function
	''' <summary>
	''' Forwards the explanation-of-benefits save request to Execute under the name
	''' "SaveExplanationOfBenefits".
	''' </summary>
	Public Function SaveExplanationOfBenefits(ByVal request As SaveExplanationOfBenefits.Request) As SaveExplanationOfBenefits.Response Implements Interfaces.IClaimsService.SaveExplanationOfBenefits
		Return Me.Execute(Of SaveExplanationOfBenefits.Request, SaveExplanationOfBenefits.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' Forwards the coverage-issue clearing request and returns Execute's response unchanged.
	''' </summary>
	Public Function ClearCoverageIssue(ByVal request As ClearCoverageIssue.Request) As ClearCoverageIssue.Response Implements Interfaces.IClaimsService.ClearCoverageIssue
		Return Me.Execute(Of ClearCoverageIssue.Request, ClearCoverageIssue.Response)(request, Reflection.MethodBase.GetCurrentMethod.Name)
	End Function

	''' <summary>
	''' Hidden asynchronous start for clearing a coverage issue; it throws NotImplementedException,
	''' so callers must use ClearCoverageIssue instead.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)> Public Function BeginClearCoverageIssue(ByVal request As ClearCoverageIssue.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginClearCoverageIssue
		Throw New NotImplementedException
	End Function
#End Region


End Class
End Namespace
