' Forwards claims payment, transaction, notify-underwriting and claim-personnel operations of
' IClaimsService to the generic Execute helper inherited from ProxyBase. Every synchronous member
' passes its typed Request from the ClaimsService messages namespace to Execute. It names the
' matching Response type as the second type argument and identifies the operation by its own
' runtime method name. ClaimsServiceProxy is partial, and these members keep no fields or shared
' state, so the calls can be made in any order. Most operations also carry a Begin/End pair in the
' asynchronous-pattern shape, hidden from editor browsing, whose bodies only raise
' NotImplementedException.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.ClaimsService

Namespace Global.Diamond.Common.Services.Proxies

    Partial Public Class ClaimsServiceProxy
        Inherits ProxyBase
        Implements IClaimsService


#Region "PaymentService"
#Region "InitiateSaveStopPayments Execute"


        ''' <summary>
        ''' This is the only member here for the SaveStopPaymentData pair, and it has no synchronous
        ''' or Begin counterpart beside it. EditorBrowsable Never keeps it out of IntelliSense, but
        ''' it stays public and callable, and any IAsyncResult passed in, including Nothing, ends in
        ''' NotImplementedException.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndSaveStopPaymentData(ByVal e As System.IAsyncResult) As SaveStopPaymentData.Response
            ' The exception is raised before the argument is looked at, so no completion state or
            ' response is ever produced from e.
            Throw New NotImplementedException
        End Function
#End Region

#Region "UpdateStopPayment"
        ''' <summary>
        ''' This is the synchronous entry point for IClaimsService.UpdateStopPaymentStatus. The
        ''' request goes through untouched, and whatever Execute returns comes back as is, with no
        ''' null check, retry or wrapping in this method.
        ''' </summary>
        Public Function UpdateStopPaymentStatus(ByVal request As UpdateStopPaymentStatus.Request) As UpdateStopPaymentStatus.Response Implements IClaimsService.UpdateStopPaymentStatus
            ' GetCurrentMethod().Name is evaluated at run time and yields
            ' "UpdateStopPaymentStatus" here. Renaming this method changes the string handed to
            ' Execute, even though the Implements clause would still bind it to the same interface
            ' member.
            Return Execute(Of UpdateStopPaymentStatus.Request, UpdateStopPaymentStatus.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The Begin signature follows the asynchronous programming model: request, AsyncCallback
        ''' and a caller state object, returning IAsyncResult. The state parameter is bracketed as
        ''' [object] because Object is a reserved word in Visual Basic.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginUpdateStopPaymentStatus(ByVal request As UpdateStopPaymentStatus.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            ' The throw comes first, so the callback is never invoked and no IAsyncResult exists
            ' to hand to the End method.
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The End method declares the same Response type as the synchronous call so the pair lines
        ''' up with it, but it only throws, whatever handle it receives.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndUpdateStopPaymentStatus(ByVal e As System.IAsyncResult) As UpdateStopPaymentStatus.Response
            Throw New NotImplementedException
        End Function

#End Region

#Region "Save Transactions"
        ''' <summary>
        ''' This saves a claim transaction through Execute. Its type arguments repeat the
        ''' SaveTransaction message pair from the signature, so when a new operation is added by
        ''' copying this one, the parameter, the return type and both type arguments have to be
        ''' changed together.
        ''' </summary>
        Public Function SaveTransaction(ByVal request As SaveTransaction.Request) As SaveTransaction.Response Implements IClaimsService.SaveTransaction
            ' Here the operation string resolves to "SaveTransaction", taken from the method's own
            ' name rather than a literal, so there is no separate constant to keep in step.
            Return Execute(Of SaveTransaction.Request, SaveTransaction.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' This is the hidden Begin form for SaveTransaction. Like the other Begin methods in this
        ''' class, it accepts the APM arguments but never starts any work.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginSaveTransaction(ByVal request As SaveTransaction.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The matching End form always throws, so awaiting a SaveTransaction result through this
        ''' pair is not possible.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndSaveTransaction(ByVal e As System.IAsyncResult) As SaveTransaction.Response
            Throw New NotImplementedException
        End Function
#End Region

        ''' <summary>
        ''' GetCurrentMethod().Name gives the bare name "LoadNotifyUnderwritingList", not the
        ''' qualified "IClaimsService.LoadNotifyUnderwritingList" written in the Implements clause.
        ''' The string Execute receives is therefore the short member name.
        ''' </summary>
        Public Function LoadNotifyUnderwritingList(ByVal request As LoadNotifyUnderwritingList.Request) As LoadNotifyUnderwritingList.Response Implements IClaimsService.LoadNotifyUnderwritingList
            ' The response type is fixed by the second type argument, so the list this returns is
            ' whatever LoadNotifyUnderwritingList.Response carries from Execute.
            Return Execute(Of LoadNotifyUnderwritingList.Request, LoadNotifyUnderwritingList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' This Begin form is hidden from editor browsing and raises NotImplementedException on
        ''' every call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginLoadNotifyUnderwritingList(ByVal request As LoadNotifyUnderwritingList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The End form for the list load also only throws. The #End Region a few lines below
        ''' closes the outer PaymentService region opened above the first group, which only affects
        ''' folding in the editor.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadNotifyUnderwritingList(ByVal e As System.IAsyncResult) As LoadNotifyUnderwritingList.Response
            Throw New NotImplementedException
        End Function
#End Region

#Region "LoadNotifyUnderwritingDetail Execute"
        ''' <summary>
        ''' This loads the detail record counterpart to the list above. The request travels
        ''' unchanged, and the operation string is "LoadNotifyUnderwritingDetail".
        ''' </summary>
        Public Function LoadNotifyUnderwritingDetail(ByVal request As LoadNotifyUnderwritingDetail.Request) As LoadNotifyUnderwritingDetail.Response Implements IClaimsService.LoadNotifyUnderwritingDetail
            Return Execute(Of LoadNotifyUnderwritingDetail.Request, LoadNotifyUnderwritingDetail.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' This is the hidden asynchronous Begin form for the detail load, and it throws without
        ''' using its callback or state.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginLoadNotifyUnderwritingDetail(ByVal request As LoadNotifyUnderwritingDetail.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The hidden End form for the detail load throws for any handle.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadNotifyUnderwritingDetail(ByVal e As System.IAsyncResult) As LoadNotifyUnderwritingDetail.Response
            Throw New NotImplementedException
        End Function
#End Region

#Region "SaveNotifyUnderwritingDetail Execute"
        ''' <summary>
        ''' This saves notify-underwriting detail through the same Execute path as the load. Any
        ''' validation or error reporting lives in Execute or in the response, because this method
        ''' adds none.
        ''' </summary>
        Public Function SaveNotifyUnderwritingDetail(ByVal request As SaveNotifyUnderwritingDetail.Request) As SaveNotifyUnderwritingDetail.Response Implements IClaimsService.SaveNotifyUnderwritingDetail
            ' The name string here is "SaveNotifyUnderwritingDetail", which differs from the load
            ' method's only by its verb.
            Return Execute(Of SaveNotifyUnderwritingDetail.Request, SaveNotifyUnderwritingDetail.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' The hidden Begin form for the detail save throws before doing anything.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginSaveNotifyUnderwritingDetail(ByVal request As SaveNotifyUnderwritingDetail.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The hidden End form for the detail save throws as well.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndSaveNotifyUnderwritingDetail(ByVal e As System.IAsyncResult) As SaveNotifyUnderwritingDetail.Response
            Throw New NotImplementedException
        End Function
#End Region

#Region "DeleteNotifyUnderwriting"
        ''' <summary>
        ''' This deletes a notify-underwriting entry. The proxy passes the request straight to
        ''' Execute, so whatever identifies the record to remove travels inside
        ''' DeleteNotifyUnderwriting.Request.
        ''' </summary>
        Public Function DeleteNotifyUnderwriting(ByVal request As DeleteNotifyUnderwriting.Request) As DeleteNotifyUnderwriting.Response Implements IClaimsService.DeleteNotifyUnderwriting
            Return Execute(Of DeleteNotifyUnderwriting.Request, DeleteNotifyUnderwriting.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' This Begin form is present but hidden, and it throws NotImplementedException.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginDeleteNotifyUnderwriting(ByVal request As DeleteNotifyUnderwriting.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' This End form is present but hidden, and it throws NotImplementedException.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndDeleteNotifyUnderwriting(ByVal e As System.IAsyncResult) As DeleteNotifyUnderwriting.Response
            Throw New NotImplementedException
        End Function
#End Region

#Region "Claim Personnel"

        ''' <summary>
        ''' This is the first of three claim-personnel operations that share one region. Each is an
        ''' independent Execute call, and this one sends "LoadClaimPersonnelDisplay".
        ''' </summary>
        Public Function LoadClaimPersonnelDisplay(ByVal request As LoadClaimPersonnelDisplay.Request) As LoadClaimPersonnelDisplay.Response Implements IClaimsService.LoadClaimPersonnelDisplay
            Return Execute(Of LoadClaimPersonnelDisplay.Request, LoadClaimPersonnelDisplay.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' The hidden Begin form for the personnel display throws on every call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginLoadClaimPersonnelDisplay(ByVal request As LoadClaimPersonnelDisplay.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The hidden End form for the personnel display throws on every call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadClaimPersonnelDisplay(ByVal e As System.IAsyncResult) As LoadClaimPersonnelDisplay.Response
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' This is the list variant of the personnel display. It differs from the single load only
        ''' in its message pair and in the name string "LoadClaimPersonnelDisplayList".
        ''' </summary>
        Public Function LoadClaimPersonnelDisplayList(ByVal request As LoadClaimPersonnelDisplayList.Request) As LoadClaimPersonnelDisplayList.Response Implements IClaimsService.LoadClaimPersonnelDisplayList
            Return Execute(Of LoadClaimPersonnelDisplayList.Request, LoadClaimPersonnelDisplayList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' The hidden Begin form for the personnel list throws immediately.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginLoadClaimPersonnelDisplayList(ByVal request As LoadClaimPersonnelDisplayList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The hidden End form for the personnel list throws immediately.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadClaimPersonnelDisplayList(ByVal e As System.IAsyncResult) As LoadClaimPersonnelDisplayList.Response
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' This persists claim personnel. The request object is handed to Execute as is, so any
        ''' changes Execute makes to it are visible to the caller, who still holds the same
        ''' reference.
        ''' </summary>
        Public Function SaveClaimPersonnel(ByVal request As SaveClaimPersonnel.Request) As SaveClaimPersonnel.Response Implements IClaimsService.SaveClaimPersonnel
            Return Execute(Of SaveClaimPersonnel.Request, SaveClaimPersonnel.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' The hidden Begin form for the personnel save throws NotImplementedException.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginSaveClaimPersonnel(ByVal request As SaveClaimPersonnel.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The hidden End form for the personnel save throws NotImplementedException.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndSaveClaimPersonnel(ByVal e As System.IAsyncResult) As SaveClaimPersonnel.Response
            Throw New NotImplementedException
        End Function
#End Region

#Region "RefreshFinancials"
        ''' <summary>
        ''' This asks for refreshed financials through Execute with the name "RefreshFinancials".
        ''' The proxy caches nothing, so each call goes through Execute again.
        ''' </summary>
        Public Function RefreshFinancials(ByVal request As RefreshFinancials.Request) As RefreshFinancials.Response Implements IClaimsService.RefreshFinancials
            Return Execute(Of RefreshFinancials.Request, RefreshFinancials.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' This Begin form throws, so RefreshFinancials can only be reached synchronously through
        ''' this class.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginRefreshFinancials(ByVal request As RefreshFinancials.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' This End form throws for any IAsyncResult.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndRefreshFinancials(ByVal e As System.IAsyncResult) As RefreshFinancials.Response
            Throw New NotImplementedException
        End Function
#End Region
#Region "OpenClaimRecord Execute"
        ''' <summary>
        ''' This opens a claim record via Execute using the name "OpenClaimRecord", and the response
        ''' is returned without inspection.
        ''' </summary>
        Public Function OpenClaimRecord(ByVal request As OpenClaimRecord.Request) As OpenClaimRecord.Response Implements IClaimsService.OpenClaimRecord
            Return Execute(Of OpenClaimRecord.Request, OpenClaimRecord.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' The hidden Begin form for opening a claim record throws before using its arguments.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginOpenClaimRecord(ByVal request As OpenClaimRecord.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The hidden End form for opening a claim record throws before using its argument.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndOpenClaimRecord(ByVal e As System.IAsyncResult) As OpenClaimRecord.Response
            Throw New NotImplementedException
        End Function
#End Region

        ''' <summary>
        ''' This loads check information, sending the name "LoadCheckInfo" with the request.
        ''' </summary>
        Public Function LoadCheckInfo(ByVal request As LoadCheckInfo.Request) As LoadCheckInfo.Response Implements IClaimsService.LoadCheckInfo
            Return Execute(Of LoadCheckInfo.Request, LoadCheckInfo.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' This Begin form is hidden from browsing and throws.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginLoadCheckInfo(ByVal request As LoadCheckInfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' This End form is hidden from browsing and throws.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadCheckInfo(ByVal e As System.IAsyncResult) As LoadCheckInfo.Response
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Although the name reads as a yes/no question, the method returns the full
        ''' IsTransactionReissued.Response object rather than a Boolean, so callers read the answer
        ''' from that response.
        ''' </summary>
        Public Function IsTransactionReissued(ByVal request As IsTransactionReissued.Request) As IsTransactionReissued.Response Implements IClaimsService.IsTransactionReissued
            Return Execute(Of IsTransactionReissued.Request, IsTransactionReissued.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' The hidden Begin form for the reissue check throws NotImplementedException.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginIsTransactionReissued(ByVal request As IsTransactionReissued.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The hidden End form for the reissue check throws NotImplementedException.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndIsTransactionReissued(ByVal e As System.IAsyncResult) As IsTransactionReissued.Response
            Throw New NotImplementedException
        End Function
#Region "CheckStopPayment Execute"
        ''' <summary>
        ''' This checks stop-payment state through Execute with the name "CheckStopPayment". It is
        ''' separate from LoadStopPayment and UpdateStopPaymentStatus, each of which sends its own
        ''' name.
        ''' </summary>
        Public Function CheckStopPayment(ByVal request As CheckStopPayment.Request) As CheckStopPayment.Response Implements IClaimsService.CheckStopPayment
            Return Execute(Of CheckStopPayment.Request, CheckStopPayment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' The hidden Begin form for the stop-payment check throws on entry.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginCheckStopPayment(ByVal request As CheckStopPayment.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The hidden End form for the stop-payment check throws on entry.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndCheckStopPayment(ByVal e As System.IAsyncResult) As CheckStopPayment.Response
            Throw New NotImplementedException
        End Function
#End Region
#Region "Is Offset Payment"
        ''' <summary>
        ''' The blank lines inside this method change nothing. It makes the same single Execute call
        ''' as its neighbours, with the name "IsOffsetPayment".
        ''' </summary>
        Public Function IsOffsetPayment(ByVal request As IsOffsetPayment.Request) As IsOffsetPayment.Response Implements IClaimsService.IsOffsetPayment

            Return Execute(Of IsOffsetPayment.Request, IsOffsetPayment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)

        End Function
        ''' <summary>
        ''' This Begin form accepts the callback and state but throws before either is used.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginIsOffsetPayment(ByVal request As IsOffsetPayment.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

            Throw New NotImplementedException

        End Function
        ''' <summary>
        ''' This End form throws regardless of the handle passed.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndIsOffsetPayment(ByVal e As System.IAsyncResult) As IsOffsetPayment.Response

            Throw New NotImplementedException

        End Function
#End Region

        ''' <summary>
        ''' Even for this long name, GetCurrentMethod().Name returns it in full, as
        ''' "GetDeductibleReimbursementStatusByFeature", with no truncation, so Execute receives
        ''' exactly this method's identifier.
        ''' </summary>
        Public Function GetDeductibleReimbursementStatusByFeature(ByVal request As GetDeductibleReimbursementStatusByFeature.Request) As GetDeductibleReimbursementStatusByFeature.Response Implements IClaimsService.GetDeductibleReimbursementStatusByFeature
            Return Execute(Of GetDeductibleReimbursementStatusByFeature.Request, GetDeductibleReimbursementStatusByFeature.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' The hidden Begin form for the deductible status lookup throws.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginGetDeductibleReimbursementStatusByFeature(ByVal request As GetDeductibleReimbursementStatusByFeature.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The hidden End form for the deductible status lookup throws.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetDeductibleReimbursementStatusByFeature(ByVal e As System.IAsyncResult) As GetDeductibleReimbursementStatusByFeature.Response
            Throw New NotImplementedException
        End Function
#Region "ReinstateVoidTransaction Execute"
        ''' <summary>
        ''' This reinstates a voided transaction by passing ReinstateVoidTransaction.Request to
        ''' Execute under the name "ReinstateVoidTransaction".
        ''' </summary>
        Public Function ReinstateVoidTransaction(ByVal request As ReinstateVoidTransaction.Request) As ReinstateVoidTransaction.Response Implements IClaimsService.ReinstateVoidTransaction
            Return Execute(Of ReinstateVoidTransaction.Request, ReinstateVoidTransaction.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' The hidden Begin form for reinstatement throws NotImplementedException.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginReinstateVoidTransaction(ByVal request As ReinstateVoidTransaction.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The hidden End form for reinstatement throws NotImplementedException.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndReinstateVoidTransaction(ByVal e As System.IAsyncResult) As ReinstateVoidTransaction.Response
            Throw New NotImplementedException
        End Function
#End Region

#Region "Void Transaction"
        ''' <summary>
        ''' This voids a transaction. It and ReinstateVoidTransaction are independent calls, and
        ''' neither checks the other's state in the proxy.
        ''' </summary>
        Public Function VoidTransaction(ByVal request As VoidTransaction.Request) As VoidTransaction.Response Implements IClaimsService.VoidTransaction
            Return Execute(Of VoidTransaction.Request, VoidTransaction.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' The hidden Begin form for voiding throws at once.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginVoidTransaction(ByVal request As VoidTransaction.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The hidden End form for voiding throws at once.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndVoidTransaction(ByVal e As System.IAsyncResult) As VoidTransaction.Response
            Throw New NotImplementedException
        End Function
#End Region

#Region "Reissue Transaction"
        ''' <summary>
        ''' This reissues a transaction through Execute with the name "ReissueTransaction". The
        ''' related status check and update go through their own methods, IsTransactionReissued and
        ''' UpdateReissue.
        ''' </summary>
        Public Function ReissueTransaction(ByVal request As ReissueTransaction.Request) As ReissueTransaction.Response Implements IClaimsService.ReissueTransaction
            Return Execute(Of ReissueTransaction.Request, ReissueTransaction.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' The hidden Begin form for reissue throws.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginReissueTransaction(ByVal request As ReissueTransaction.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The hidden End form for reissue throws.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndReissueTransaction(ByVal e As System.IAsyncResult) As ReissueTransaction.Response
            Throw New NotImplementedException
        End Function
#End Region

#Region "ApproveTransaction"
        ''' <summary>
        ''' This approves a transaction by forwarding ApproveTransaction.Request unchanged under the
        ''' name "ApproveTransaction".
        ''' </summary>
        Public Function ApproveTransaction(ByVal request As ApproveTransaction.Request) As ApproveTransaction.Response Implements IClaimsService.ApproveTransaction
            Return Execute(Of ApproveTransaction.Request, ApproveTransaction.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' This hidden Begin form is never usable because it throws on every call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginApproveTransaction(ByVal request As ApproveTransaction.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' This hidden End form is never usable because it throws on every call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndApproveTransaction(ByVal e As System.IAsyncResult) As ApproveTransaction.Response
            Throw New NotImplementedException
        End Function
#End Region

        ''' <summary>
        ''' This loads stop-payment data via Execute with the name "LoadStopPayment", and the
        ''' response is returned exactly as produced.
        ''' </summary>
        Public Function LoadStopPayment(ByVal request As LoadStopPayment.Request) As LoadStopPayment.Response Implements IClaimsService.LoadStopPayment
            Return Execute(Of LoadStopPayment.Request, LoadStopPayment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' The hidden Begin form for the stop-payment load throws.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginLoadStopPayment(ByVal request As LoadStopPayment.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The hidden End form for the stop-payment load throws.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadStopPayment(ByVal e As System.IAsyncResult) As LoadStopPayment.Response
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' This loads pay types. The request still goes through Execute even for this lookup, and
        ''' the operation string is "LoadPayTypes".
        ''' </summary>
        Public Function LoadPayTypes(ByVal request As LoadPayTypes.Request) As LoadPayTypes.Response Implements IClaimsService.LoadPayTypes
            Return Execute(Of LoadPayTypes.Request, LoadPayTypes.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' The hidden Begin form for the pay types load throws NotImplementedException.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginLoadPayTypes(ByVal request As LoadPayTypes.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The hidden End form for the pay types load throws NotImplementedException.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadPayTypes(ByVal e As System.IAsyncResult) As LoadPayTypes.Response
            Throw New NotImplementedException
        End Function
#Region "Load Advanced Pay Method Type"
        ''' <summary>
        ''' This loads advanced pay method types, and Execute receives the name
        ''' "LoadAdvancedPayMethodTypes".
        ''' </summary>
        Public Function LoadAdvancedPayMethodTypes(ByVal request As LoadAdvancedPayMethodTypes.Request) As LoadAdvancedPayMethodTypes.Response Implements IClaimsService.LoadAdvancedPayMethodTypes
            Return Execute(Of LoadAdvancedPayMethodTypes.Request, LoadAdvancedPayMethodTypes.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' The hidden Begin form for the advanced pay method types load throws immediately.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginLoadAdvancedPayMethodTypes(ByVal request As LoadAdvancedPayMethodTypes.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The hidden End form for the advanced pay method types load throws immediately.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadAdvancedPayMethodTypes(ByVal e As System.IAsyncResult) As LoadAdvancedPayMethodTypes.Response
            Throw New NotImplementedException
        End Function
#End Region

#Region "Update Reissue"
        ''' <summary>
        ''' This updates reissue information through Execute with the name "UpdateReissue", passing
        ''' the request without changes.
        ''' </summary>
        Public Function UpdateReissue(ByVal request As UpdateReissue.Request) As UpdateReissue.Response Implements IClaimsService.UpdateReissue
            Return Execute(Of UpdateReissue.Request, UpdateReissue.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' The hidden Begin form for the reissue update throws.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginUpdateReissue(ByVal request As UpdateReissue.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The hidden End form for the reissue update throws.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndUpdateReissue(ByVal e As System.IAsyncResult) As UpdateReissue.Response
            Throw New NotImplementedException
        End Function
#End Region

        ''' <summary>
        ''' This is declared without a hidden Begin/End pair, so IClaimsService.DeletePTTOOItem is
        ''' reachable through this class only in its synchronous form. Execute receives the name
        ''' "DeletePTTOOItem" exactly as written.
        ''' </summary>
        Public Function DeletePTTOOItem(ByVal request As DeletePTTOOItem.Request) As DeletePTTOOItem.Response Implements IClaimsService.DeletePTTOOItem
            ' As with every other operation here, the request is not checked for Nothing before it
            ' reaches Execute.
            Return Execute(Of DeletePTTOOItem.Request, DeletePTTOOItem.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

    End Class

End Namespace
