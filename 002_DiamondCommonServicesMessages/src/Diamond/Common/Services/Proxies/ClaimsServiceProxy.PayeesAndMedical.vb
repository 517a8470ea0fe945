' Forwards the claims service's payee, levy, payee EFT account, financials, claimant list and
' medical operations to the proxy's shared Execute helper. Each blocking operation hands Execute
' two things: its request object and its own method name, which reflection reads at call time. It
' then returns whatever Execute gives back as its declared response type. Because of this, the
' method name and the generic request/response pair in each body must stay in step. Every
' Begin/End member here is bound to an IClaimsService member but throws NotImplementedException,
' so callers must use the blocking form. This part of the class declares no fields and keeps no
' state between calls.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports Diamond.Common.Services.Messages.ClaimsService

Namespace Global.Diamond.Common.Services.Proxies
    Partial Public Class ClaimsServiceProxy
        Inherits ProxyBase
        Implements Interfaces.IClaimsService
#Region "Payee"
        ''' <summary>
        ''' Any call throws NotImplementedException, so no IAsyncResult can be completed through
        ''' this member. EditorBrowsable(Never) only hides it from completion lists in referencing
        ''' projects. It can still be called directly or through the interface, and it will fail at
        ''' run time.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSavePayee(e As IAsyncResult) As SavePayee.Response Implements Interfaces.IClaimsService.EndSavePayee
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' No access modifier is written, and members of a VB class default to Public, so this is
        ''' as visible as its Begin/End partners. GetCurrentMethod().Name evaluates to
        ''' "QueryPayeeList" here. Renaming the method would change the string Execute receives,
        ''' even though the Implements clause still binds it to the same interface member.
        ''' </summary>
        Function QueryPayeeList(request As QueryPayeeList.Request) As QueryPayeeList.Response Implements Interfaces.IClaimsService.QueryPayeeList
            ' The type arguments name the request type passed in and the response type this method
            ' declares. Execute's result is returned unchanged, so both arguments must be the same
            ' QueryPayeeList pair as the signature. Copying this line into another method without
            ' updating them would send and expect the wrong message types.
            Return Me.Execute(Of QueryPayeeList.Request, QueryPayeeList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Object is a VB keyword, so the state parameter is bracketed as [object]. Neither it nor
        ''' callback is ever read, since the body throws at once. The callback is therefore never
        ''' invoked, and no asynchronous work starts.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginQueryPayeeList(request As QueryPayeeList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginQueryPayeeList
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' No Begin member in this proxy returns an IAsyncResult, so there is never a valid value
        ''' to pass here. The body throws before e is looked at, whatever it holds.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndQueryPayeeList(e As System.IAsyncResult) As QueryPayeeList.Response Implements Interfaces.IClaimsService.EndQueryPayeeList
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Same shape as QueryPayeeList. The string handed to Execute is "DeletePayee", and this
        ''' method adds no check of the response before returning it.
        ''' </summary>
        Function DeletePayee(request As DeletePayee.Request) As DeletePayee.Response Implements Interfaces.IClaimsService.DeletePayee
            Return Me.Execute(Of DeletePayee.Request, DeletePayee.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws like every other Begin member in this proxy. Code that needs a delete off the
        ''' calling thread has to wrap the blocking DeletePayee call itself.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginDeletePayee(request As DeletePayee.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginDeletePayee
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Paired with BeginDeletePayee but never reached in a working flow, because that Begin
        ''' always throws first.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndDeletePayee(e As System.IAsyncResult) As DeletePayee.Response Implements Interfaces.IClaimsService.EndDeletePayee
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Sends "GetLatestPayeeVersion" as the operation name. Nothing here caches or compares
        ''' versions: each call goes through Execute again, and the response is returned exactly as
        ''' Execute produced it.
        ''' </summary>
        Function GetLatestPayeeVersion(request As GetLatestPayeeVersion.Request) As GetLatestPayeeVersion.Response Implements Interfaces.IClaimsService.GetLatestPayeeVersion
            Return Me.Execute(Of GetLatestPayeeVersion.Request, GetLatestPayeeVersion.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden from completion lists and throws on any call; the request argument is ignored.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetLatestPayeeVersion(request As GetLatestPayeeVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginGetLatestPayeeVersion
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException regardless of the IAsyncResult given, so the version
        ''' result is only reachable through the blocking method.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetLatestPayeeVersion(e As System.IAsyncResult) As GetLatestPayeeVersion.Response Implements Interfaces.IClaimsService.EndGetLatestPayeeVersion
            Throw New NotImplementedException
        End Function

#End Region

#Region "Levy"
        ''' <summary>
        ''' The request is passed to Execute exactly as received; this method does no null check.
        ''' How a Nothing request is handled is left entirely to Execute.
        ''' </summary>
        Function LoadLevyList(request As LoadLevyList.Request) As LoadLevyList.Response Implements Interfaces.IClaimsService.LoadLevyList
            Return Me.Execute(Of LoadLevyList.Request, LoadLevyList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws before using request, callback or [object], so the levy list cannot be loaded
        ''' asynchronously through this proxy.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadLevyList(request As LoadLevyList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginLoadLevyList
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException; the matching Begin never yields a result for it to
        ''' finish.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadLevyList(e As System.IAsyncResult) As LoadLevyList.Response Implements Interfaces.IClaimsService.EndLoadLevyList
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Load, save and delete all use this one Execute call, and only the type arguments and the
        ''' reflected name differ. Adding an operation means copying this shape, keeping the method
        ''' name equal to the operation, and declaring it on IClaimsService.
        ''' </summary>
        Function SaveLevy(request As SaveLevy.Request) As SaveLevy.Response Implements Interfaces.IClaimsService.SaveLevy
            Return Me.Execute(Of SaveLevy.Request, SaveLevy.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws at once. Any save must go through the blocking SaveLevy, which waits for Execute
        ''' to return.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveLevy(request As SaveLevy.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginSaveLevy
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Declares its parameter with the imported IAsyncResult rather than System.IAsyncResult;
        ''' both refer to the same type, so the interface binding still matches.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveLevy(e As IAsyncResult) As SaveLevy.Response Implements Interfaces.IClaimsService.EndSaveLevy
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Reflection yields "DeleteLevy" here, so the name Execute receives always tracks this
        ''' method's own identifier.
        ''' </summary>
        Function DeleteLevy(request As DeleteLevy.Request) As DeleteLevy.Response Implements Interfaces.IClaimsService.DeleteLevy
            Return Me.Execute(Of DeleteLevy.Request, DeleteLevy.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws NotImplementedException; callback is never invoked.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginDeleteLevy(request As DeleteLevy.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginDeleteLevy
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws whatever e holds, including Nothing.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndDeleteLevy(e As IAsyncResult) As DeleteLevy.Response Implements Interfaces.IClaimsService.EndDeleteLevy
            Throw New NotImplementedException
        End Function


#End Region

#Region "PayeeEFTAccount"

        ''' <summary>
        ''' Loads a payee's EFT account through Execute under the name "LoadPayeeEFTAccount". The
        ''' response, including any account data it carries, is passed back without being read or
        ''' changed here.
        ''' </summary>
        Function LoadPayeeEFTAccount(request As LoadPayeeEFTAccount.Request) As LoadPayeeEFTAccount.Response Implements Interfaces.IClaimsService.LoadPayeeEFTAccount
            Return Me.Execute(Of LoadPayeeEFTAccount.Request, LoadPayeeEFTAccount.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws NotImplementedException before touching its arguments.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadPayeeEFTAccount(request As LoadPayeeEFTAccount.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginLoadPayeeEFTAccount
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException; there is no asynchronous path for this load.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadPayeeEFTAccount(e As IAsyncResult) As LoadPayeeEFTAccount.Response Implements Interfaces.IClaimsService.EndLoadPayeeEFTAccount
            Throw New NotImplementedException
        End Function

#End Region

#Region "Financials"
        ''' <summary>
        ''' The first of four financials loads in this region. Each has its own request/response
        ''' pair, so a LoadFinancials.Request cannot be sent to LoadFinancialsForClaimant or the
        ''' others. Each one reaches Execute under its own reflected name.
        ''' </summary>
        Function LoadFinancials(request As LoadFinancials.Request) As LoadFinancials.Response Implements Interfaces.IClaimsService.LoadFinancials
            Return Me.Execute(Of LoadFinancials.Request, LoadFinancials.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This member is written without Public, unlike its neighbours. Class members default to
        ''' Public in VB, so its visibility is the same, and like the rest it throws on any call.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginLoadFinancials(request As LoadFinancials.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginLoadFinancials
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException; its paired Begin also throws, so this is never reached
        ''' with a real result.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadFinancials(e As System.IAsyncResult) As LoadFinancials.Response Implements Interfaces.IClaimsService.EndLoadFinancials
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Reflection supplies "LoadFinancialsForClaimant", which is distinct from "LoadFinancials"
        ''' even though the two bodies look alike. Changing either name changes only that
        ''' operation's string.
        ''' </summary>
        Function LoadFinancialsForClaimant(request As LoadFinancialsForClaimant.Request) As LoadFinancialsForClaimant.Response Implements Interfaces.IClaimsService.LoadFinancialsForClaimant
            Return Me.Execute(Of LoadFinancialsForClaimant.Request, LoadFinancialsForClaimant.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws NotImplementedException; use LoadFinancialsForClaimant instead.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadFinancialsForClaimant(request As LoadFinancialsForClaimant.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginLoadFinancialsForClaimant
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws regardless of input.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadFinancialsForClaimant(e As System.IAsyncResult) As LoadFinancialsForClaimant.Response Implements Interfaces.IClaimsService.EndLoadFinancialsForClaimant
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Forwards under "LoadFinancialsForClaimControl". Both type arguments must stay the
        ''' LoadFinancialsForClaimControl pair, because the response is returned with no conversion.
        ''' </summary>
        Function LoadFinancialsForClaimControl(request As LoadFinancialsForClaimControl.Request) As LoadFinancialsForClaimControl.Response Implements Interfaces.IClaimsService.LoadFinancialsForClaimControl
            Return Me.Execute(Of LoadFinancialsForClaimControl.Request, LoadFinancialsForClaimControl.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws NotImplementedException; callback and state are ignored.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadFinancialsForClaimControl(request As LoadFinancialsForClaimControl.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginLoadFinancialsForClaimControl
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadFinancialsForClaimControl(e As System.IAsyncResult) As LoadFinancialsForClaimControl.Response Implements Interfaces.IClaimsService.EndLoadFinancialsForClaimControl
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' The last financials load in this region. It sends "LoadFinancialsForFeature" and returns
        ''' Execute's result directly.
        ''' </summary>
        Function LoadFinancialsForFeature(request As LoadFinancialsForFeature.Request) As LoadFinancialsForFeature.Response Implements Interfaces.IClaimsService.LoadFinancialsForFeature
            Return Me.Execute(Of LoadFinancialsForFeature.Request, LoadFinancialsForFeature.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws before any work starts, so no feature financials are requested.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadFinancialsForFeature(request As LoadFinancialsForFeature.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginLoadFinancialsForFeature
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException for any e.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadFinancialsForFeature(e As System.IAsyncResult) As LoadFinancialsForFeature.Response Implements Interfaces.IClaimsService.EndLoadFinancialsForFeature
            Throw New NotImplementedException
        End Function
#End Region

#Region "ClaimantList"
        ''' <summary>
        ''' Loads the claimant list through Execute under "LoadClaimantList". An empty or failed
        ''' result is returned as whatever Execute produces, with no handling in this method.
        ''' </summary>
        Function LoadClaimantList(request As LoadClaimantList.Request) As LoadClaimantList.Response Implements Interfaces.IClaimsService.LoadClaimantList
            Return Me.Execute(Of LoadClaimantList.Request, LoadClaimantList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws NotImplementedException; the claimant list has no asynchronous route here.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadClaimantList(request As LoadClaimantList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginLoadClaimantList
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadClaimantList(e As System.IAsyncResult) As LoadClaimantList.Response Implements Interfaces.IClaimsService.EndLoadClaimantList
            Throw New NotImplementedException
        End Function


#End Region

#Region "MedicalBillDetail"

        ''' <summary>
        ''' Loads a single medical bill detail. The message pair differs from the list variant
        ''' below, so single-item and list requests are not interchangeable.
        ''' </summary>
        Function LoadMedicalBillDetail(request As LoadMedicalBillDetail.Request) As LoadMedicalBillDetail.Response Implements Interfaces.IClaimsService.LoadMedicalBillDetail
            Return Me.Execute(Of LoadMedicalBillDetail.Request, LoadMedicalBillDetail.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws NotImplementedException at once.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadMedicalBillDetail(request As LoadMedicalBillDetail.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginLoadMedicalBillDetail
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadMedicalBillDetail(e As IAsyncResult) As LoadMedicalBillDetail.Response Implements Interfaces.IClaimsService.EndLoadMedicalBillDetail
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' The list counterpart of LoadMedicalBillDetail. It reaches Execute under
        ''' "LoadMedicalBillDetailList" with its own message types.
        ''' </summary>
        Function LoadMedicalBillDetailList(request As LoadMedicalBillDetailList.Request) As LoadMedicalBillDetailList.Response Implements Interfaces.IClaimsService.LoadMedicalBillDetailList
            Return Me.Execute(Of LoadMedicalBillDetailList.Request, LoadMedicalBillDetailList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadMedicalBillDetailList(request As LoadMedicalBillDetailList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginLoadMedicalBillDetailList
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadMedicalBillDetailList(e As IAsyncResult) As LoadMedicalBillDetailList.Response Implements Interfaces.IClaimsService.EndLoadMedicalBillDetailList
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Saves a medical bill detail via Execute under "SaveMedicalBillDetail". This method does
        ''' no validation of the request, so checks on the saved data happen outside this proxy.
        ''' </summary>
        Function SaveMedicalBillDetail(request As SaveMedicalBillDetail.Request) As SaveMedicalBillDetail.Response Implements Interfaces.IClaimsService.SaveMedicalBillDetail
            Return Me.Execute(Of SaveMedicalBillDetail.Request, SaveMedicalBillDetail.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws; saving must use the blocking method.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveMedicalBillDetail(request As SaveMedicalBillDetail.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginSaveMedicalBillDetail
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveMedicalBillDetail(e As IAsyncResult) As SaveMedicalBillDetail.Response Implements Interfaces.IClaimsService.EndSaveMedicalBillDetail
            Throw New NotImplementedException
        End Function

#End Region

#Region "MedicalTreatment"

        ''' <summary>
        ''' Loads one medical treatment under the reflected name "LoadMedicalTreatment", following
        ''' the same single-item, list and save pattern as the bill detail region.
        ''' </summary>
        Function LoadMedicalTreatment(request As LoadMedicalTreatment.Request) As LoadMedicalTreatment.Response Implements Interfaces.IClaimsService.LoadMedicalTreatment
            Return Me.Execute(Of LoadMedicalTreatment.Request, LoadMedicalTreatment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadMedicalTreatment(request As LoadMedicalTreatment.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginLoadMedicalTreatment
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadMedicalTreatment(e As IAsyncResult) As LoadMedicalTreatment.Response Implements Interfaces.IClaimsService.EndLoadMedicalTreatment
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Sends "LoadMedicalTreatmentList". The list and single-item loads differ only in name and
        ''' message types.
        ''' </summary>
        Function LoadMedicalTreatmentList(request As LoadMedicalTreatmentList.Request) As LoadMedicalTreatmentList.Response Implements Interfaces.IClaimsService.LoadMedicalTreatmentList
            Return Me.Execute(Of LoadMedicalTreatmentList.Request, LoadMedicalTreatmentList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadMedicalTreatmentList(request As LoadMedicalTreatmentList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginLoadMedicalTreatmentList
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadMedicalTreatmentList(e As IAsyncResult) As LoadMedicalTreatmentList.Response Implements Interfaces.IClaimsService.EndLoadMedicalTreatmentList
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Saves a medical treatment through Execute and returns its response unchanged.
        ''' </summary>
        Function SaveMedicalTreatment(request As SaveMedicalTreatment.Request) As SaveMedicalTreatment.Response Implements Interfaces.IClaimsService.SaveMedicalTreatment
            Return Me.Execute(Of SaveMedicalTreatment.Request, SaveMedicalTreatment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveMedicalTreatment(request As SaveMedicalTreatment.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginSaveMedicalTreatment
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveMedicalTreatment(e As IAsyncResult) As SaveMedicalTreatment.Response Implements Interfaces.IClaimsService.EndSaveMedicalTreatment
            Throw New NotImplementedException
        End Function

#End Region


#Region "MedicalTreatmentMaintenance"
        ''' <summary>
        ''' Uses its own LoadMedicalTreatmentMaintenance message pair, separate from
        ''' LoadMedicalTreatment, so the two loads take different request types and reach Execute
        ''' under different names.
        ''' </summary>
        Function LoadMedicalTreatmentMaintenance(request As LoadMedicalTreatmentMaintenance.Request) As LoadMedicalTreatmentMaintenance.Response Implements Interfaces.IClaimsService.LoadMedicalTreatmentMaintenance
            Return Me.Execute(Of LoadMedicalTreatmentMaintenance.Request, LoadMedicalTreatmentMaintenance.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadMedicalTreatmentMaintenance(request As LoadMedicalTreatmentMaintenance.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginLoadMedicalTreatmentMaintenance
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadMedicalTreatmentMaintenance(e As IAsyncResult) As LoadMedicalTreatmentMaintenance.Response Implements Interfaces.IClaimsService.EndLoadMedicalTreatmentMaintenance
            Throw New NotImplementedException
        End Function
#End Region

#Region "MedicalProvider"
        ''' <summary>
        ''' Loads one medical provider under "LoadMedicalProvider"; Execute's result is returned
        ''' without inspection.
        ''' </summary>
        Function LoadMedicalProvider(request As LoadMedicalProvider.Request) As LoadMedicalProvider.Response Implements Interfaces.IClaimsService.LoadMedicalProvider
            Return Me.Execute(Of LoadMedicalProvider.Request, LoadMedicalProvider.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadMedicalProvider(request As LoadMedicalProvider.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginLoadMedicalProvider
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadMedicalProvider(e As IAsyncResult) As LoadMedicalProvider.Response Implements Interfaces.IClaimsService.EndLoadMedicalProvider
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' List counterpart of LoadMedicalProvider, sent under "LoadMedicalProviderList".
        ''' </summary>
        Function LoadMedicalProviderList(request As LoadMedicalProviderList.Request) As LoadMedicalProviderList.Response Implements Interfaces.IClaimsService.LoadMedicalProviderList
            Return Me.Execute(Of LoadMedicalProviderList.Request, LoadMedicalProviderList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadMedicalProviderList(request As LoadMedicalProviderList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginLoadMedicalProviderList
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadMedicalProviderList(e As IAsyncResult) As LoadMedicalProviderList.Response Implements Interfaces.IClaimsService.EndLoadMedicalProviderList
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Saves a medical provider through the same Execute path as every other operation in this
        ''' file.
        ''' </summary>
        Function SaveMedicalProvider(request As SaveMedicalProvider.Request) As SaveMedicalProvider.Response Implements Interfaces.IClaimsService.SaveMedicalProvider
            Return Me.Execute(Of SaveMedicalProvider.Request, SaveMedicalProvider.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveMedicalProvider(request As SaveMedicalProvider.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginSaveMedicalProvider
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveMedicalProvider(e As IAsyncResult) As SaveMedicalProvider.Response Implements Interfaces.IClaimsService.EndSaveMedicalProvider
            Throw New NotImplementedException
        End Function

#End Region

#Region "MedicalProviderMaintenance"
        ''' <summary>
        ''' Sends "LoadMedicalProviderMaintenance" with its own message pair, separate from the
        ''' plain provider load.
        ''' </summary>
        Function LoadMedicalProviderMaintenance(request As LoadMedicalProviderMaintenance.Request) As LoadMedicalProviderMaintenance.Response Implements Interfaces.IClaimsService.LoadMedicalProviderMaintenance
            Return Me.Execute(Of LoadMedicalProviderMaintenance.Request, LoadMedicalProviderMaintenance.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadMedicalProviderMaintenance(request As LoadMedicalProviderMaintenance.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginLoadMedicalProviderMaintenance
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadMedicalProviderMaintenance(e As IAsyncResult) As LoadMedicalProviderMaintenance.Response Implements Interfaces.IClaimsService.EndLoadMedicalProviderMaintenance
            Throw New NotImplementedException
        End Function
#End Region

#Region "MedicalProviderMedicalFacilityLink"
        ''' <summary>
        ''' Saves a link between a medical provider and a medical facility. The reflected name
        ''' "SaveMedicalProviderMedicalFacilityLink" is the longest in the file, but it is computed
        ''' the same way and needs no upkeep.
        ''' </summary>
        Function SaveMedicalProviderMedicalFacilityLink(request As SaveMedicalProviderMedicalFacilityLink.Request) As SaveMedicalProviderMedicalFacilityLink.Response Implements Interfaces.IClaimsService.SaveMedicalProviderMedicalFacilityLink
            Return Me.Execute(Of SaveMedicalProviderMedicalFacilityLink.Request, SaveMedicalProviderMedicalFacilityLink.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveMedicalProviderMedicalFacilityLink(request As SaveMedicalProviderMedicalFacilityLink.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IClaimsService.BeginSaveMedicalProviderMedicalFacilityLink
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveMedicalProviderMedicalFacilityLink(e As IAsyncResult) As SaveMedicalProviderMedicalFacilityLink.Response Implements Interfaces.IClaimsService.EndSaveMedicalProviderMedicalFacilityLink
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Removes a provider-to-facility link. The request goes to Execute under
        ''' "DeleteMedicalProviderMedicalFacilityLink", and the response comes back exactly as
        ''' Execute returns it.
        ''' </summary>
        Function DeleteMedicalProviderMedicalFacilityLink(request As DeleteMedicalProviderMedicalFacilityLink.Request) As DeleteMedicalProviderMedicalFacilityLink.Response Implements Interfaces.IClaimsService.DeleteMedicalProviderMedicalFacilityLink
            Return Me.Execute(Of DeleteMedicalProviderMedicalFacilityLink.Request, DeleteMedicalProviderMedicalFacilityLink.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region


    End Class
End Namespace
