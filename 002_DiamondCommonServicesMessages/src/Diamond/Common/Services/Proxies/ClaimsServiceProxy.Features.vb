' Routes each claims operation of IClaimsService through one generic Execute call on the proxy,
' which pairs a request message type with its matching response message type. Every synchronous
' method passes its request together with its own method name, read at run time by reflection, so
' the string Execute receives always equals the name of the public method that was called. The
' asynchronous Begin/End members only fill the interface's shape: they are hidden from editor
' browsing and raise NotImplementedException when called, so callers must use the blocking
' methods. No fields are declared in this part of the class, so these methods share no state here
' and impose no call order of their own.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.Reflection
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.ClaimsService

Namespace Global.Diamond.Common.Services.Proxies

 Partial Public Class ClaimsServiceProxy
  Inherits ProxyBase
  Implements IClaimsService

#Region " Methods "

#Region " Load Feature "

  ''' <summary>
  ''' Fills the IClaimsService.BeginLoadFeature slot. EditorBrowsableState.Never only hides the
  ''' member from IntelliSense listings; it does not stop compiled code from calling it, and such a
  ''' call reaches the throw below.
  ''' </summary>
  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginLoadFeature(request As LoadFeature.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadFeature
   ' The exception is raised before anything else happens, so the callback is never invoked and no
   ' IAsyncResult exists for a later End call to consume.
   Throw New NotImplementedException
  End Function

  ''' <summary>
  ''' BeginLoadFeature never returns an IAsyncResult, so no result from it can ever be passed here.
  ''' Any argument, including Nothing, ends in the same exception.
  ''' </summary>
  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndLoadFeature(e As IAsyncResult) As LoadFeature.Response Implements IClaimsService.EndLoadFeature
   Throw New NotImplementedException
  End Function

#End Region ' Load Feature

#Region " Save Feature "

  ''' <summary>
  ''' Returns whatever Execute produces for a SaveFeature.Request. No checks or transformations
  ''' happen in this method, so a Nothing request or any field values reach Execute exactly as the
  ''' caller supplied them.
  ''' </summary>
  Public Function SaveFeature(request As SaveFeature.Request) As SaveFeature.Response Implements IClaimsService.SaveFeature
   ' Here MethodBase.GetCurrentMethod.Name evaluates to "SaveFeature". The name is read by
   ' reflection instead of being written as a literal, so renaming this method also changes the
   ' operation name handed to Execute, with no compiler warning.
   Return Execute(Of SaveFeature.Request, SaveFeature.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  ''' <summary>
  ''' The Begin/End pairs in every region share this shape. The attribute keeps them out of code
  ''' completion, and the interface still compiles because each member exists.
  ''' </summary>
  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginSaveFeature(request As SaveFeature.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginSaveFeature
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndSaveFeature(e As IAsyncResult) As SaveFeature.Response Implements IClaimsService.EndSaveFeature
   ' EndSaveFeature can only be reached with an IAsyncResult from some other source, and it throws
   ' regardless of the result passed.
   Throw New NotImplementedException
  End Function

#End Region ' Save Feature

#Region " Load Claim Coverages "

  ''' <summary>
  ''' Follows the same request-in, response-out pattern with "LoadClaimCoverages" as the name
  ''' argument. A failure raised inside Execute propagates unchanged, because there is no Try block
  ''' here.
  ''' </summary>
  Public Function LoadClaimCoverages(request As LoadClaimCoverages.Request) As LoadClaimCoverages.Response Implements IClaimsService.LoadClaimCoverages
   Return Execute(Of LoadClaimCoverages.Request, LoadClaimCoverages.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  ''' <summary>
  ''' Calling this instead of LoadClaimCoverages gives an immediate NotImplementedException, not a
  ''' deferred failure through the callback.
  ''' </summary>
  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginLoadClaimCoverages(request As LoadClaimCoverages.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadClaimCoverages
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndLoadClaimCoverages(e As IAsyncResult) As LoadClaimCoverages.Response Implements IClaimsService.EndLoadClaimCoverages
   Throw New NotImplementedException
  End Function

#End Region ' Load Claim Coverages

#Region " Load Claim Subcoverages "

  ''' <summary>
  ''' The reflected name is "LoadClaimSubCoverages", with a capital C as declared. The region label
  ''' spells it "Subcoverages", but only the method's declared spelling reaches Execute.
  ''' </summary>
  Public Function LoadClaimSubCoverages(request As LoadClaimSubCoverages.Request) As LoadClaimSubCoverages.Response Implements IClaimsService.LoadClaimSubCoverages
   ' Both type arguments come from the LoadClaimSubCoverages message class, keeping this
   ' operation's request and response types separate from LoadClaimCoverages even though the two
   ' names are close.
   Return Execute(Of LoadClaimSubCoverages.Request, LoadClaimSubCoverages.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginLoadClaimSubCoverages(request As LoadClaimSubCoverages.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadClaimSubCoverages
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndLoadClaimSubCoverages(e As IAsyncResult) As LoadClaimSubCoverages.Response Implements IClaimsService.EndLoadClaimSubCoverages
   Throw New NotImplementedException
  End Function

#End Region ' Load Claim Subcoverages

#Region " Add Reserves "

  ''' <summary>
  ''' Sends an AddReserves.Request and passes the name "AddReserves". Any totals or validation come
  ''' from whatever Execute returns; this method computes nothing itself.
  ''' </summary>
  Public Function AddReserves(request As AddReserves.Request) As AddReserves.Response Implements IClaimsService.AddReserves
   Return Execute(Of AddReserves.Request, AddReserves.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  ''' <summary>
  ''' Throws for every argument set, so asynchronous callers of AddReserves must wrap the
  ''' synchronous method themselves if they need non-blocking behaviour.
  ''' </summary>
  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginAddReserves(request As AddReserves.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginAddReserves
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndAddReserves(e As IAsyncResult) As AddReserves.Response Implements IClaimsService.EndAddReserves
   Throw New NotImplementedException
  End Function

#End Region ' Add Reserves

#Region " Close Feature Record "

  ''' <summary>
  ''' Name argument "CloseFeatureRecord". Its sibling CloseClaimantRecord has a parallel shape but
  ''' different message types and a different reflected name, so the two are never confused at this
  ''' layer.
  ''' </summary>
  Public Function CloseFeatureRecord(request As CloseFeatureRecord.Request) As CloseFeatureRecord.Response Implements IClaimsService.CloseFeatureRecord
   Return Execute(Of CloseFeatureRecord.Request, CloseFeatureRecord.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginCloseFeatureRecord(request As CloseFeatureRecord.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginCloseFeatureRecord
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndCloseFeatureRecord(e As IAsyncResult) As CloseFeatureRecord.Response Implements IClaimsService.EndCloseFeatureRecord
   Throw New NotImplementedException
  End Function

#End Region ' Close Feature Record

#Region " Close Claimant Record "

  ''' <summary>
  ''' Name argument "CloseClaimantRecord". The response is returned exactly as Execute hands it
  ''' back, with no null check, so callers must handle a missing response themselves.
  ''' </summary>
  Public Function CloseClaimantRecord(request As CloseClaimantRecord.Request) As CloseClaimantRecord.Response Implements IClaimsService.CloseClaimantRecord
   Return Execute(Of CloseClaimantRecord.Request, CloseClaimantRecord.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginCloseClaimantRecord(request As CloseClaimantRecord.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginCloseClaimantRecord
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndCloseClaimantRecord(e As IAsyncResult) As CloseClaimantRecord.Response Implements IClaimsService.EndCloseClaimantRecord
   Throw New NotImplementedException
  End Function

#End Region ' Close Claimant Record

#Region " Load Coverage List "

  ''' <summary>
  ''' Passes "LoadCoverageList" with the LoadCoverageList message pair. This is a distinct operation
  ''' from LoadClaimCoverages above: different types and a different name string.
  ''' </summary>
  Public Function LoadCoverageList(request As LoadCoverageList.Request) As LoadCoverageList.Response Implements IClaimsService.LoadCoverageList
   Return Execute(Of LoadCoverageList.Request, LoadCoverageList.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginLoadCoverageList(request As LoadCoverageList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadCoverageList
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndLoadCoverageList(e As IAsyncResult) As LoadCoverageList.Response Implements IClaimsService.EndLoadCoverageList
   Throw New NotImplementedException
  End Function

#End Region ' Load Coverage List

#Region " Load Exposure List "

  ''' <summary>
  ''' Passes "LoadExposureList". An empty result list, if the response carries one, is returned
  ''' unchanged; nothing here substitutes a default.
  ''' </summary>
  Public Function LoadExposureList(request As LoadExposureList.Request) As LoadExposureList.Response Implements IClaimsService.LoadExposureList
   Return Execute(Of LoadExposureList.Request, LoadExposureList.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginLoadExposureList(request As LoadExposureList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadExposureList
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndLoadExposureList(e As IAsyncResult) As LoadExposureList.Response Implements IClaimsService.EndLoadExposureList
   Throw New NotImplementedException
  End Function

#End Region ' Load Exposure List

#Region " Load SubExposure List "

  ''' <summary>
  ''' The reflected name is "LoadSubExposureList", with a capital E as declared, which differs from
  ''' the region label "Load SubExposure List" only by its spaces.
  ''' </summary>
  Public Function LoadSubExposureList(request As LoadSubExposureList.Request) As LoadSubExposureList.Response Implements IClaimsService.LoadSubExposureList
   Return Execute(Of LoadSubExposureList.Request, LoadSubExposureList.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginLoadSubExposureList(request As LoadSubExposureList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadSubExposureList
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndLoadSubExposureList(e As IAsyncResult) As LoadSubExposureList.Response Implements IClaimsService.EndLoadSubExposureList
   Throw New NotImplementedException
  End Function

#End Region ' Load SubExposure List

#Region " Open Feature Record "

  ''' <summary>
  ''' Passes "OpenFeatureRecord". It mirrors CloseFeatureRecord, and both go through the same
  ''' Execute path with their own message types.
  ''' </summary>
  Public Function OpenFeatureRecord(request As OpenFeatureRecord.Request) As OpenFeatureRecord.Response Implements IClaimsService.OpenFeatureRecord
   Return Execute(Of OpenFeatureRecord.Request, OpenFeatureRecord.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginOpenFeatureRecord(request As OpenFeatureRecord.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginOpenFeatureRecord
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndOpenFeatureRecord(e As IAsyncResult) As OpenFeatureRecord.Response Implements IClaimsService.EndOpenFeatureRecord
   Throw New NotImplementedException
  End Function

#End Region ' Open Feature Record

#Region " Open Claimant Record "

  ''' <summary>
  ''' Passes "OpenClaimantRecord", the counterpart of CloseClaimantRecord, again with its own
  ''' request and response classes.
  ''' </summary>
  Public Function OpenClaimantRecord(request As OpenClaimantRecord.Request) As OpenClaimantRecord.Response Implements IClaimsService.OpenClaimantRecord
   Return Execute(Of OpenClaimantRecord.Request, OpenClaimantRecord.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginOpenClaimantRecord(request As OpenClaimantRecord.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginOpenClaimantRecord
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndOpenClaimantRecord(e As IAsyncResult) As OpenClaimantRecord.Response Implements IClaimsService.EndOpenClaimantRecord
   Throw New NotImplementedException
  End Function

#End Region ' Open Claimant Record

#Region " Save Initial Transactions "

  ''' <summary>
  ''' Passes "SaveInitialTransactions" with its own message pair. Nothing in this method batches or
  ''' loops, so each call issues exactly one Execute.
  ''' </summary>
  Public Function SaveInitialTransactions(request As SaveInitialTransactions.Request) As SaveInitialTransactions.Response Implements IClaimsService.SaveInitialTransactions
   Return Execute(Of SaveInitialTransactions.Request, SaveInitialTransactions.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginSaveInitialTransactions(request As SaveInitialTransactions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginSaveInitialTransactions
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndSaveInitialTransactions(e As IAsyncResult) As SaveInitialTransactions.Response Implements IClaimsService.EndSaveInitialTransactions
   Throw New NotImplementedException
  End Function

#End Region ' Save Initial Transactions

#Region " Save Initial Transactions All "

  ''' <summary>
  ''' This is a separate operation from SaveInitialTransactions. It uses the
  ''' SaveInitialTransactionsAll message types and the name "SaveInitialTransactionsAll", so the two
  ''' hand Execute different strings even though one name is a prefix of the other.
  ''' </summary>
  Public Function SaveInitialTransactionsAll(request As SaveInitialTransactionsAll.Request) As SaveInitialTransactionsAll.Response Implements IClaimsService.SaveInitialTransactionsAll
   Return Execute(Of SaveInitialTransactionsAll.Request, SaveInitialTransactionsAll.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginSaveInitialTransactionsAll(request As SaveInitialTransactionsAll.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginSaveInitialTransactionsAll
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndSaveInitialTransactionsAll(e As IAsyncResult) As SaveInitialTransactionsAll.Response Implements IClaimsService.EndSaveInitialTransactionsAll
   Throw New NotImplementedException
  End Function

#End Region ' Save Initial Transactions All

#Region " Save Secondary Transactions "

  ''' <summary>
  ''' Passes "SaveSecondaryTransactions". The pattern matches the initial-transaction method, only
  ''' with different types and name.
  ''' </summary>
  Public Function SaveSecondaryTransactions(request As SaveSecondaryTransactions.Request) As SaveSecondaryTransactions.Response Implements IClaimsService.SaveSecondaryTransactions
   Return Execute(Of SaveSecondaryTransactions.Request, SaveSecondaryTransactions.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginSaveSecondaryTransactions(request As SaveSecondaryTransactions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginSaveSecondaryTransactions
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndSaveSecondaryTransactions(e As IAsyncResult) As SaveSecondaryTransactions.Response Implements IClaimsService.EndSaveSecondaryTransactions
   Throw New NotImplementedException
  End Function

#End Region ' Save Secondary Transactions

#Region " Save Secondary Transactions All "

  ''' <summary>
  ''' Uses its own "SaveSecondaryTransactionsAll" name and message pair, distinct from
  ''' SaveSecondaryTransactions in the same way the initial pair differs.
  ''' </summary>
  Public Function SaveSecondaryTransactionsAll(request As SaveSecondaryTransactionsAll.Request) As SaveSecondaryTransactionsAll.Response Implements IClaimsService.SaveSecondaryTransactionsAll
   Return Execute(Of SaveSecondaryTransactionsAll.Request, SaveSecondaryTransactionsAll.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginSaveSecondaryTransactionsAll(request As SaveSecondaryTransactionsAll.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginSaveSecondaryTransactionsAll
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndSaveSecondaryTransactionsAll(e As IAsyncResult) As SaveSecondaryTransactionsAll.Response Implements IClaimsService.EndSaveSecondaryTransactionsAll
   Throw New NotImplementedException
  End Function

#End Region ' Save Secondary Transactions All

#Region " Zero Feature Reserves "

  ''' <summary>
  ''' Passes "ZeroFeatureReserves". Whatever reserve amounts the response holds come from Execute;
  ''' this proxy sets no values to zero itself.
  ''' </summary>
  Public Function ZeroFeatureReserves(request As ZeroFeatureReserves.Request) As ZeroFeatureReserves.Response Implements IClaimsService.ZeroFeatureReserves
   Return Execute(Of ZeroFeatureReserves.Request, ZeroFeatureReserves.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginZeroFeatureReserves(request As ZeroFeatureReserves.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginZeroFeatureReserves
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndZeroFeatureReserves(e As IAsyncResult) As ZeroFeatureReserves.Response Implements IClaimsService.EndZeroFeatureReserves
   Throw New NotImplementedException
  End Function

#End Region ' Zero Feature Reserves

#Region " Zero Claimant Reserves "

  ''' <summary>
  ''' Passes "ZeroClaimantReserves", the claimant-level counterpart of ZeroFeatureReserves, using a
  ''' separate message pair.
  ''' </summary>
  Public Function ZeroClaimantReserves(request As ZeroClaimantReserves.Request) As ZeroClaimantReserves.Response Implements IClaimsService.ZeroClaimantReserves
   Return Execute(Of ZeroClaimantReserves.Request, ZeroClaimantReserves.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginZeroClaimantReserves(request As ZeroClaimantReserves.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginZeroClaimantReserves
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndZeroClaimantReserves(e As IAsyncResult) As ZeroClaimantReserves.Response Implements IClaimsService.EndZeroClaimantReserves
   Throw New NotImplementedException
  End Function

#End Region ' Zero Claimant Reserves

#Region " Check for Deduct Waived "

  ''' <summary>
  ''' The reflected name is "CheckforDeductWaived", with a lowercase "for" as declared. Correcting
  ''' the capitalisation of this method would change the string Execute receives.
  ''' </summary>
  Public Function CheckforDeductWaived(request As CheckforDeductWaived.Request) As CheckforDeductWaived.Response Implements IClaimsService.CheckforDeductWaived
   Return Execute(Of CheckforDeductWaived.Request, CheckforDeductWaived.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginCheckforDeductWaived(request As CheckforDeductWaived.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginCheckforDeductWaived
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndCheckforDeductWaived(e As IAsyncResult) As CheckforDeductWaived.Response Implements IClaimsService.EndCheckforDeductWaived
   Throw New NotImplementedException
  End Function

#End Region ' Check for Deduct Waived

#Region " Check for Same Deductible Applied "

  ''' <summary>
  ''' The same lowercase "for" applies here: the name sent is "CheckforSameDeductibleApplied", taken
  ''' verbatim from the declaration.
  ''' </summary>
  Public Function CheckforSameDeductibleApplied(request As CheckforSameDeductibleApplied.Request) As CheckforSameDeductibleApplied.Response Implements IClaimsService.CheckforSameDeductibleApplied
   Return Execute(Of CheckforSameDeductibleApplied.Request, CheckforSameDeductibleApplied.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginCheckforSameDeductibleApplied(request As CheckforSameDeductibleApplied.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginCheckforSameDeductibleApplied
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndCheckforSameDeductibleApplied(e As IAsyncResult) As CheckforSameDeductibleApplied.Response Implements IClaimsService.EndCheckforSameDeductibleApplied
   Throw New NotImplementedException
  End Function

#End Region ' Check for Same Deductible Applied

#Region " Load Feature Count by User "

  ''' <summary>
  ''' Passes "LoadFeatureCountByUser". Any count is read from the returned response; the proxy
  ''' performs no counting.
  ''' </summary>
  Public Function LoadFeatureCountByUser(request As LoadFeatureCountByUser.Request) As LoadFeatureCountByUser.Response Implements IClaimsService.LoadFeatureCountByUser
   Return Execute(Of LoadFeatureCountByUser.Request, LoadFeatureCountByUser.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginLoadFeatureCountByUser(request As LoadFeatureCountByUser.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadFeatureCountByUser
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndLoadFeatureCountByUser(e As IAsyncResult) As LoadFeatureCountByUser.Response Implements IClaimsService.EndLoadFeatureCountByUser
   Throw New NotImplementedException
  End Function

#End Region ' Load Feature Count by User

#Region " Load Witness "

  ''' <summary>
  ''' Passes "LoadWitness". Unlike the ForLossNotice variant below, it uses the plain LoadWitness
  ''' message pair.
  ''' </summary>
  Public Function LoadWitness(request As LoadWitness.Request) As LoadWitness.Response Implements IClaimsService.LoadWitness
   Return Execute(Of LoadWitness.Request, LoadWitness.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginLoadWitness(request As LoadWitness.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadWitness
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndLoadWitness(e As IAsyncResult) As LoadWitness.Response Implements IClaimsService.EndLoadWitness
   Throw New NotImplementedException
  End Function

#End Region ' Load Witness

#Region " Load Witness for Loss Notice "

  ''' <summary>
  ''' Passes "LoadWitnessForLossNotice" with the LoadWitnessForLossNotice message pair, a separate
  ''' operation from LoadWitness.
  ''' </summary>
  Public Function LoadWitnessForLossNotice(request As LoadWitnessForLossNotice.Request) As LoadWitnessForLossNotice.Response Implements IClaimsService.LoadWitnessForLossNotice
   Return Execute(Of LoadWitnessForLossNotice.Request, LoadWitnessForLossNotice.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginLoadWitnessForLossNotice(request As LoadWitnessForLossNotice.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadWitnessForLossNotice
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndLoadWitnessForLossNotice(e As IAsyncResult) As LoadWitnessForLossNotice.Response Implements IClaimsService.EndLoadWitnessForLossNotice
   Throw New NotImplementedException
  End Function

#End Region ' Load Witness for Loss Notice

#Region " Validate Witness "

  ''' <summary>
  ''' This is the one method whose name differs from its message class. It takes and returns
  ''' ValidateWitness types but implements IClaimsService.ValidateWitnessForLossNotice.
  ''' </summary>
  Public Function ValidateWitnessForLossNotice(request As ValidateWitness.Request) As ValidateWitness.Response Implements IClaimsService.ValidateWitnessForLossNotice
   ' GetCurrentMethod.Name yields "ValidateWitnessForLossNotice", not "ValidateWitness". Execute
   ' therefore gets the method's name while its type arguments come from the ValidateWitness
   ' class, and renaming either one breaks that pairing on only one side.
   Return Execute(Of ValidateWitness.Request, ValidateWitness.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginValidateWitnessForLossNotice(request As ValidateWitness.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginValidateWitnessForLossNotice
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndValidateWitnessForLossNotice(e As IAsyncResult) As ValidateWitness.Response Implements IClaimsService.EndValidateWitnessForLossNotice
   Throw New NotImplementedException
  End Function

#End Region ' Validate Witness 

#Region " Load Witness List "

  ''' <summary>
  ''' Passes "LoadWitnessList" with its list message pair. An empty list in the response is returned
  ''' as-is.
  ''' </summary>
  Public Function LoadWitnessList(request As LoadWitnessList.Request) As LoadWitnessList.Response Implements IClaimsService.LoadWitnessList
   Return Execute(Of LoadWitnessList.Request, LoadWitnessList.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginLoadWitnessList(request As LoadWitnessList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadWitnessList
   Throw New NotImplementedException
  End Function

  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function EndLoadWitnessList(e As IAsyncResult) As LoadWitnessList.Response Implements IClaimsService.EndLoadWitnessList
   Throw New NotImplementedException
  End Function

#End Region ' Load Witness List

#Region " Load Witness List for Loss Notice "

  ''' <summary>
  ''' Passes "LoadWitnessListForLossNotice", the loss-notice variant of LoadWitnessList, with its
  ''' own request and response types.
  ''' </summary>
  Public Function LoadWitnessListForLossNotice(request As LoadWitnessListForLossNotice.Request) As LoadWitnessListForLossNotice.Response Implements IClaimsService.LoadWitnessListForLossNotice
   Return Execute(Of LoadWitnessListForLossNotice.Request, LoadWitnessListForLossNotice.Response)(request, MethodBase.GetCurrentMethod.Name)
  End Function

  ''' <summary>
  ''' Like every Begin member here, it is hidden from browsing and throws before it uses the
  ''' request, callback or state object.
  ''' </summary>
  <EditorBrowsable(EditorBrowsableState.Never)>
  Public Function BeginLoadWitnessListForLossNotice(request As LoadWitnessListForLossNotice.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadWitnessListForLossNotice
   Throw New NotImplementedException
  End Function

#End Region ' Load Witness List for Loss Notice

#End Region ' Methods

 End Class

End Namespace
