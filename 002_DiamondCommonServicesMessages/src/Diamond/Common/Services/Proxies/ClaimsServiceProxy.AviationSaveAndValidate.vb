' Client-side forwarding layer for the claims service's aviation operations and a few claim
' queries. The aviation operations cover airport and aircraft renting/servicing, aircraft
' operators and appraisals, with load, save and validate calls. The claim queries cover deductible
' offset, package-policy check, claim count, subrogation and policy-number lookup. Each
' synchronous member does no work of its own: it hands its typed request to the inherited generic
' Execute together with its own method name, read at run time through reflection, and returns
' whatever Execute yields. The Begin/End members exist to satisfy the asynchronous signatures
' IClaimsService declares; they are hidden from editor completion and raise
' NotImplementedException, so calls go through the synchronous members. No fields or shared state
' live here, so the members can be called in any order without affecting one another.
Option Strict On
Option Explicit On
Option Infer Off

Imports Diamond.Common.Services.Messages
Imports System.ComponentModel

Namespace Global.Diamond.Common.Services.Proxies
    Partial Public Class ClaimsServiceProxy
        Inherits ProxyBase
        Implements Interfaces.IClaimsService

#Region "Loss Notice - Airport Renting/Servicing"

        ''' <summary>
        ''' Forwards to Execute with the LoadLossNoticeAirports Request/Response pair; inside this
        ''' method GetCurrentMethod().Name evaluates to the string "LoadLossNoticeAirports", so
        ''' renaming the method changes the name Execute receives even though the message types stay
        ''' the same.
        ''' </summary>
        Public Function LoadLossNoticeAirports(request As Messages.ClaimsService.LoadLossNoticeAirports.Request) As Messages.ClaimsService.LoadLossNoticeAirports.Response _
            Implements Interfaces.IClaimsService.LoadLossNoticeAirports
            ' Both generic arguments are written out and must name this method's own Request and
            ' Response; with Option Strict On, returning a different response type would need an
            ' explicit conversion and the line would not compile.
            Return MyBase.Execute(Of Messages.ClaimsService.LoadLossNoticeAirports.Request, Messages.ClaimsService.LoadLossNoticeAirports.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' EditorBrowsableState.Never hides this member from IntelliSense in referencing projects,
        ''' but it stays public and callable; it is present only because IClaimsService declares a
        ''' Begin/End pair for this operation.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadLossNoticeAirports(request As Messages.ClaimsService.LoadLossNoticeAirports.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginLoadLossNoticeAirports
            ' A caller using the IAsyncResult pattern gets this exception instead of a started
            ' call, so such callers must use the synchronous LoadLossNoticeAirports instead.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' The End twin never has an IAsyncResult from this class to complete, because the matching
        ''' Begin member never returns one.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadLossNoticeAirports(e As IAsyncResult) As Messages.ClaimsService.LoadLossNoticeAirports.Response _
            Implements Interfaces.IClaimsService.EndLoadLossNoticeAirports
            Throw New NotImplementedException
        End Function
#End Region

#Region "Loss Notice - Airplane Renting/Servicing"

        ''' <summary>
        ''' Same forwarding shape for aircraft records: the string passed is
        ''' "LoadLossNoticeAircrafts", and the request/response types come from the
        ''' LoadLossNoticeAircrafts message namespace, separate from the airport pair above.
        ''' </summary>
        Public Function LoadLossNoticeAircrafts(request As Messages.ClaimsService.LoadLossNoticeAircrafts.Request) As Messages.ClaimsService.LoadLossNoticeAircrafts.Response _
            Implements Interfaces.IClaimsService.LoadLossNoticeAircrafts
            Return MyBase.Execute(Of Messages.ClaimsService.LoadLossNoticeAircrafts.Request, Messages.ClaimsService.LoadLossNoticeAircrafts.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The Begin/End signatures must keep the (request, AsyncCallback, state Object) and
        ''' (IAsyncResult) shapes IClaimsService declares, or the Implements clause stops compiling.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadLossNoticeAircrafts(request As Messages.ClaimsService.LoadLossNoticeAircrafts.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginLoadLossNoticeAircrafts
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadLossNoticeAircrafts(e As IAsyncResult) As Messages.ClaimsService.LoadLossNoticeAircrafts.Response _
            Implements Interfaces.IClaimsService.EndLoadLossNoticeAircrafts
            Throw New NotImplementedException
        End Function
#End Region

#Region "Loss Notice - Aircraft Operator"

        ''' <summary>
        ''' Reads operator data for a loss notice; the write side is SaveAircraftOperator further
        ''' down, which has its own message pair, so a change to one message type does not carry
        ''' over to the other.
        ''' </summary>
        Public Function LoadAircraftOperator(request As Messages.ClaimsService.LoadAircraftOperator.Request) As Messages.ClaimsService.LoadAircraftOperator.Response _
            Implements Interfaces.IClaimsService.LoadAircraftOperator
            Return MyBase.Execute(Of Messages.ClaimsService.LoadAircraftOperator.Request, Messages.ClaimsService.LoadAircraftOperator.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The state parameter is written [object] because Object is a Visual Basic keyword; the
        ''' brackets make it an ordinary identifier.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadAircraftOperator(request As Messages.ClaimsService.LoadAircraftOperator.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginLoadAircraftOperator
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' The attribute applies to the declaration directly after it, so this End member is hidden
        ''' just like its Begin twin even without a separating blank line.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadAircraftOperator(e As IAsyncResult) As Messages.ClaimsService.LoadAircraftOperator.Response _
            Implements Interfaces.IClaimsService.EndLoadAircraftOperator
            Throw New NotImplementedException
        End Function

#End Region

#Region "Save Claimant Aircraft Number"
        ''' <summary>
        ''' Single save call for a claimant's aircraft number; the abbreviation is part of the
        ''' string Execute receives ("SaveClaimantAircraftNum"), so any rename changes that string
        ''' letter for letter.
        ''' </summary>
        Public Function SaveClaimantAircraftNum(request As Messages.ClaimsService.SaveClaimantAircraftNum.Request) As Messages.ClaimsService.SaveClaimantAircraftNum.Response _
            Implements Interfaces.IClaimsService.SaveClaimantAircraftNum
            Return MyBase.Execute(Of Messages.ClaimsService.SaveClaimantAircraftNum.Request, Messages.ClaimsService.SaveClaimantAircraftNum.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' Hidden asynchronous twin of SaveClaimantAircraftNum; its request parameter type must
        ''' stay identical to the synchronous member's for the interface mapping to hold.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveClaimantAircraftNum(request As Messages.ClaimsService.SaveClaimantAircraftNum.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginSaveClaimantAircraftNum
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveClaimantAircraftNum(e As IAsyncResult) As Messages.ClaimsService.SaveClaimantAircraftNum.Response _
            Implements Interfaces.IClaimsService.EndSaveClaimantAircraftNum
            Throw New NotImplementedException
        End Function
#End Region

#Region "Save-CC_AIR_RENTSERV"

        ''' <summary>
        ''' Saves claim-control airport rows; only the method name reaches Execute, so the string is
        ''' "SaveClaimControlAirports" and not the text of the enclosing region label.
        ''' </summary>
        Public Function SaveClaimControlAirports(request As Messages.ClaimsService.SaveClaimControlAirports.Request) As Messages.ClaimsService.SaveClaimControlAirports.Response _
            Implements Interfaces.IClaimsService.SaveClaimControlAirports
            Return MyBase.Execute(Of Messages.ClaimsService.SaveClaimControlAirports.Request, Messages.ClaimsService.SaveClaimControlAirports.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Kept only to satisfy IClaimsService; the callback and state arguments are never used
        ''' here, so no callback is ever invoked.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveClaimControlAirports(request As Messages.ClaimsService.SaveClaimControlAirports.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginSaveClaimControlAirports
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveClaimControlAirports(e As IAsyncResult) As Messages.ClaimsService.SaveClaimControlAirports.Response _
           Implements Interfaces.IClaimsService.EndSaveClaimControlAirports
            Throw New NotImplementedException
        End Function

#End Region

#Region "Save-CC_AIR_RENTSERV_AI"

        ''' <summary>
        ''' AI rows for claim-control airports have their own save call, separate from
        ''' SaveClaimControlAirports; nothing in this class orders the two calls, so any required
        ''' sequencing rests with the caller.
        ''' </summary>
        Public Function SaveClaimControlAirportAIs(request As Messages.ClaimsService.SaveClaimControlAirportAIs.Request) As Messages.ClaimsService.SaveClaimControlAirportAIs.Response _
            Implements Interfaces.IClaimsService.SaveClaimControlAirportAIs
            Return MyBase.Execute(Of Messages.ClaimsService.SaveClaimControlAirportAIs.Request, Messages.ClaimsService.SaveClaimControlAirportAIs.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the airport AI save; like every Begin member here it returns no
        ''' IAsyncResult, so callers cannot wait on or poll it.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveClaimControlAirportAIs(request As Messages.ClaimsService.SaveClaimControlAirportAIs.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginSaveClaimControlAirportAIs
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveClaimControlAirportAIs(e As IAsyncResult) As Messages.ClaimsService.SaveClaimControlAirportAIs.Response _
            Implements Interfaces.IClaimsService.EndSaveClaimControlAirportAIs
            Throw New NotImplementedException
        End Function

#End Region

#Region "Save-CC_AIR_RENTSERV_APPRAISAL"

        ''' <summary>
        ''' No exception is caught in any forwarding member, so a failure raised inside Execute, for
        ''' this appraisal save or any other call, propagates straight to the caller.
        ''' </summary>
        Public Function SaveClaimControlAirportAppraisal(request As Messages.ClaimsService.SaveClaimControlAirportAppraisal.Request) As Messages.ClaimsService.SaveClaimControlAirportAppraisal.Response _
            Implements Interfaces.IClaimsService.SaveClaimControlAirportAppraisal
            Return MyBase.Execute(Of Messages.ClaimsService.SaveClaimControlAirportAppraisal.Request, Messages.ClaimsService.SaveClaimControlAirportAppraisal.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden interface twin for the airport appraisal save; the synchronous member above is
        ''' the working entry point.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveClaimControlAirportAppraisal(request As Messages.ClaimsService.SaveClaimControlAirportAppraisal.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginSaveClaimControlAirportAppraisal
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveClaimControlAirportAppraisal(e As IAsyncResult) As Messages.ClaimsService.SaveClaimControlAirportAppraisal.Response _
            Implements Interfaces.IClaimsService.EndSaveClaimControlAirportAppraisal
            Throw New NotImplementedException
        End Function

#End Region

#Region "Save-CC_AIRPLANE_RENTSERV_AI"

        ''' <summary>
        ''' Aircraft-side mirror of SaveClaimControlAirportAIs; the two are not interchangeable,
        ''' since each is bound to its own message namespace through its generic arguments.
        ''' </summary>
        Public Function SaveClaimControlAircraftAIs(request As Messages.ClaimsService.SaveClaimControlAircraftAIs.Request) As Messages.ClaimsService.SaveClaimControlAircraftAIs.Response _
            Implements Interfaces.IClaimsService.SaveClaimControlAircraftAIs
            Return MyBase.Execute(Of Messages.ClaimsService.SaveClaimControlAircraftAIs.Request, Messages.ClaimsService.SaveClaimControlAircraftAIs.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the aircraft AI save, present for the interface's asynchronous
        ''' signature only.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveClaimControlAircraftAIs(request As Messages.ClaimsService.SaveClaimControlAircraftAIs.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginSaveClaimControlAircraftAIs
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveClaimControlAircraftAIs(e As IAsyncResult) As Messages.ClaimsService.SaveClaimControlAircraftAIs.Response _
            Implements Interfaces.IClaimsService.EndSaveClaimControlAircraftAIs
            Throw New NotImplementedException
        End Function

#End Region

#Region "Save-CC_AIRPLANE_RENTSERV_APPRAISAL"

        ''' <summary>
        ''' Aircraft appraisal save; the string passed is "SaveClaimControlAircraftAppraisal",
        ''' singular, unlike the plural names of the row saves.
        ''' </summary>
        Public Function SaveClaimControlAircraftAppraisal(request As Messages.ClaimsService.SaveClaimControlAircraftAppraisal.Request) As Messages.ClaimsService.SaveClaimControlAircraftAppraisal.Response _
            Implements Interfaces.IClaimsService.SaveClaimControlAircraftAppraisal
            Return MyBase.Execute(Of Messages.ClaimsService.SaveClaimControlAircraftAppraisal.Request, Messages.ClaimsService.SaveClaimControlAircraftAppraisal.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden interface twin for the aircraft appraisal save.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveClaimControlAircraftAppraisal(request As Messages.ClaimsService.SaveClaimControlAircraftAppraisal.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginSaveClaimControlAircraftAppraisal
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveClaimControlAircraftAppraisal(e As IAsyncResult) As Messages.ClaimsService.SaveClaimControlAircraftAppraisal.Response _
            Implements Interfaces.IClaimsService.EndSaveClaimControlAircraftAppraisal
            Throw New NotImplementedException
        End Function

#End Region

#Region "Save-CC_AIRPLANE_RENTSERV"

        ''' <summary>
        ''' Plural name ending in "s", unlike ValidateClaimControlAircraft below; Execute receives
        ''' each method's exact spelling, "SaveClaimControlAircrafts" here.
        ''' </summary>
        Public Function SaveClaimControlAircrafts(request As Messages.ClaimsService.SaveClaimControlAircrafts.Request) As Messages.ClaimsService.SaveClaimControlAircrafts.Response _
            Implements Interfaces.IClaimsService.SaveClaimControlAircrafts
            Return MyBase.Execute(Of Messages.ClaimsService.SaveClaimControlAircrafts.Request, Messages.ClaimsService.SaveClaimControlAircrafts.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member; it carries the same request type as SaveClaimControlAircrafts so
        ''' the interface mapping lines up.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveClaimControlAircrafts(request As Messages.ClaimsService.SaveClaimControlAircrafts.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginSaveClaimControlAircrafts
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveClaimControlAircrafts(e As IAsyncResult) As Messages.ClaimsService.SaveClaimControlAircrafts.Response _
            Implements Interfaces.IClaimsService.EndSaveClaimControlAircrafts
            Throw New NotImplementedException
        End Function

#End Region

#Region "Save-CC_AIRPLANE_OPERATOR"

        ''' <summary>
        ''' Operator save; the name passed is "SaveAircraftOperator", and the response returned is
        ''' whatever Execute produces for the SaveAircraftOperator pair, with no checks added here.
        ''' </summary>
        Public Function SaveAircraftOperator(request As Messages.ClaimsService.SaveAircraftOperator.Request) As Messages.ClaimsService.SaveAircraftOperator.Response _
            Implements Interfaces.IClaimsService.SaveAircraftOperator
            Return MyBase.Execute(Of Messages.ClaimsService.SaveAircraftOperator.Request, Messages.ClaimsService.SaveAircraftOperator.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden interface twin for the operator save.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveAircraftOperator(request As Messages.ClaimsService.SaveAircraftOperator.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginSaveAircraftOperator
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveAircraftOperator(e As IAsyncResult) As Messages.ClaimsService.SaveAircraftOperator.Response _
            Implements Interfaces.IClaimsService.EndSaveAircraftOperator
            Throw New NotImplementedException
        End Function

#End Region

#Region "Validate-CC_AIR_RENTSERV"

        ''' <summary>
        ''' The validation members form a grid: claim control versus loss notice, airport versus
        ''' aircraft, and base row versus appraisal. That gives eight members from here to
        ''' ValidateLossNoticeAircraftAppraisal, plus ValidateShellPolicy. Each grid entry has its
        ''' own message pair.
        ''' </summary>
        Public Function ValidateClaimControlAirport(request As Messages.ClaimsService.ValidateClaimControlAirport.Request) As Messages.ClaimsService.ValidateClaimControlAirport.Response _
            Implements Interfaces.IClaimsService.ValidateClaimControlAirport
            Return MyBase.Execute(Of Messages.ClaimsService.ValidateClaimControlAirport.Request, Messages.ClaimsService.ValidateClaimControlAirport.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the claim-control airport validation; IClaimsService requires
        ''' it.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginValidateClaimControlAirport(request As Messages.ClaimsService.ValidateClaimControlAirport.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginValidateClaimControlAirport
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndValidateClaimControlAirport(e As IAsyncResult) As Messages.ClaimsService.ValidateClaimControlAirport.Response _
            Implements Interfaces.IClaimsService.EndValidateClaimControlAirport
            Throw New NotImplementedException
        End Function

#End Region

#Region "Validate-CC_AIR_RENTSERV_APP"

        ''' <summary>
        ''' Appraisal validation for claim-control airports; the string passed is
        ''' "ValidateClaimControlAirportAppraisal", the method name in full rather than the
        ''' shortened APP form of its region label.
        ''' </summary>
        Public Function ValidateClaimControlAirportAppraisal(request As Messages.ClaimsService.ValidateClaimControlAirportAppraisal.Request) As Messages.ClaimsService.ValidateClaimControlAirportAppraisal.Response _
            Implements Interfaces.IClaimsService.ValidateClaimControlAirportAppraisal
            Return MyBase.Execute(Of Messages.ClaimsService.ValidateClaimControlAirportAppraisal.Request, Messages.ClaimsService.ValidateClaimControlAirportAppraisal.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden interface twin; the synchronous member above is the working path.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginValidateClaimControlAirportAppraisal(request As Messages.ClaimsService.ValidateClaimControlAirportAppraisal.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginValidateClaimControlAirportAppraisal
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndValidateClaimControlAirportAppraisal(e As IAsyncResult) As Messages.ClaimsService.ValidateClaimControlAirportAppraisal.Response _
            Implements Interfaces.IClaimsService.EndValidateClaimControlAirportAppraisal
            Throw New NotImplementedException
        End Function

#End Region

#Region "Validate-CC_AIRPLANE_RENTSERV"

        ''' <summary>
        ''' Claim-control aircraft validation; the method name is singular
        ''' ("ValidateClaimControlAircraft") even though the matching save is
        ''' SaveClaimControlAircrafts, so the two strings differ by more than their prefix.
        ''' </summary>
        Public Function ValidateClaimControlAircraft(request As Messages.ClaimsService.ValidateClaimControlAircraft.Request) As Messages.ClaimsService.ValidateClaimControlAircraft.Response _
            Implements Interfaces.IClaimsService.ValidateClaimControlAircraft
            Return MyBase.Execute(Of Messages.ClaimsService.ValidateClaimControlAircraft.Request, Messages.ClaimsService.ValidateClaimControlAircraft.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for aircraft validation.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginValidateClaimControlAircraft(request As Messages.ClaimsService.ValidateClaimControlAircraft.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginValidateClaimControlAircraft
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndValidateClaimControlAircraft(e As IAsyncResult) As Messages.ClaimsService.ValidateClaimControlAircraft.Response _
            Implements Interfaces.IClaimsService.EndValidateClaimControlAircraft
            Throw New NotImplementedException
        End Function

#End Region

#Region "Validate-CC_AIRPLANE_RENTSERV_APP"

        ''' <summary>
        ''' Claim-control aircraft appraisal validation, completing the claim-control half of the
        ''' grid; the forwarding is identical to its airport counterpart apart from the types and
        ''' the name string.
        ''' </summary>
        Public Function ValidateClaimControlAircraftAppraisal(request As Messages.ClaimsService.ValidateClaimControlAircraftAppraisal.Request) As Messages.ClaimsService.ValidateClaimControlAircraftAppraisal.Response _
            Implements Interfaces.IClaimsService.ValidateClaimControlAircraftAppraisal
            Return MyBase.Execute(Of Messages.ClaimsService.ValidateClaimControlAircraftAppraisal.Request, Messages.ClaimsService.ValidateClaimControlAircraftAppraisal.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden interface twin for the aircraft appraisal validation.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginValidateClaimControlAircraftAppraisal(request As Messages.ClaimsService.ValidateClaimControlAircraftAppraisal.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginValidateClaimControlAircraftAppraisal
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndValidateClaimControlAircraftAppraisal(e As IAsyncResult) As Messages.ClaimsService.ValidateClaimControlAircraftAppraisal.Response _
            Implements Interfaces.IClaimsService.EndValidateClaimControlAircraftAppraisal
            Throw New NotImplementedException
        End Function

#End Region

#Region "Validate-LN_AIR_RENTSERV"

        ''' <summary>
        ''' Loss-notice half of the grid begins here; the string is "ValidateLossNoticeAirport", and
        ''' its message pair is separate from ValidateClaimControlAirport even though both concern
        ''' airports.
        ''' </summary>
        Public Function ValidateLossNoticeAirport(request As Messages.ClaimsService.ValidateLossNoticeAirport.Request) As Messages.ClaimsService.ValidateLossNoticeAirport.Response _
            Implements Interfaces.IClaimsService.ValidateLossNoticeAirport
            Return MyBase.Execute(Of Messages.ClaimsService.ValidateLossNoticeAirport.Request, Messages.ClaimsService.ValidateLossNoticeAirport.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' Hidden Begin member, declared directly after the synchronous call; the attribute binds
        ''' to it regardless of spacing.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginValidateLossNoticeAirport(request As Messages.ClaimsService.ValidateLossNoticeAirport.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginValidateLossNoticeAirport
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndValidateLossNoticeAirport(e As IAsyncResult) As Messages.ClaimsService.ValidateLossNoticeAirport.Response _
            Implements Interfaces.IClaimsService.EndValidateLossNoticeAirport
            Throw New NotImplementedException
        End Function

#End Region

#Region "Validate-LN_AIR_RENTSERV_APP"

        ''' <summary>
        ''' Loss-notice airport appraisal validation, forwarded with the name
        ''' "ValidateLossNoticeAirportAppraisal".
        ''' </summary>
        Public Function ValidateLossNoticeAirportAppraisal(request As Messages.ClaimsService.ValidateLossNoticeAirportAppraisal.Request) As Messages.ClaimsService.ValidateLossNoticeAirportAppraisal.Response _
            Implements Interfaces.IClaimsService.ValidateLossNoticeAirportAppraisal
            Return MyBase.Execute(Of Messages.ClaimsService.ValidateLossNoticeAirportAppraisal.Request, Messages.ClaimsService.ValidateLossNoticeAirportAppraisal.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden interface twin for the loss-notice airport appraisal validation.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginValidateLossNoticeAirportAppraisal(request As Messages.ClaimsService.ValidateLossNoticeAirportAppraisal.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginValidateLossNoticeAirportAppraisal
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndValidateLossNoticeAirportAppraisal(e As IAsyncResult) As Messages.ClaimsService.ValidateLossNoticeAirportAppraisal.Response _
            Implements Interfaces.IClaimsService.EndValidateLossNoticeAirportAppraisal
            Throw New NotImplementedException
        End Function

#End Region

#Region "Validate-LN_AIRPLANE_RENTSERV"

        ''' <summary>
        ''' Loss-notice aircraft validation; as with every forwarding member, a Nothing request is
        ''' passed to Execute as-is, since no argument check is made here.
        ''' </summary>
        Public Function ValidateLossNoticeAircraft(request As Messages.ClaimsService.ValidateLossNoticeAircraft.Request) As Messages.ClaimsService.ValidateLossNoticeAircraft.Response _
            Implements Interfaces.IClaimsService.ValidateLossNoticeAircraft
            Return MyBase.Execute(Of Messages.ClaimsService.ValidateLossNoticeAircraft.Request, Messages.ClaimsService.ValidateLossNoticeAircraft.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the loss-notice aircraft validation.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginValidateLossNoticeAircraft(request As Messages.ClaimsService.ValidateLossNoticeAircraft.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginValidateLossNoticeAircraft
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndValidateLossNoticeAircraft(e As IAsyncResult) As Messages.ClaimsService.ValidateLossNoticeAircraft.Response _
            Implements Interfaces.IClaimsService.EndValidateLossNoticeAircraft
            Throw New NotImplementedException
        End Function

#End Region

#Region "Validate-LN_AIRPLANE_RENTSERV_APP"

        ''' <summary>
        ''' Last grid entry, loss-notice aircraft appraisal, forwarded with the name
        ''' "ValidateLossNoticeAircraftAppraisal".
        ''' </summary>
        Public Function ValidateLossNoticeAircraftAppraisal(request As Messages.ClaimsService.ValidateLossNoticeAircraftAppraisal.Request) As Messages.ClaimsService.ValidateLossNoticeAircraftAppraisal.Response _
            Implements Interfaces.IClaimsService.ValidateLossNoticeAircraftAppraisal
            Return MyBase.Execute(Of Messages.ClaimsService.ValidateLossNoticeAircraftAppraisal.Request, Messages.ClaimsService.ValidateLossNoticeAircraftAppraisal.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden interface twin for the last grid entry.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginValidateLossNoticeAircraftAppraisal(request As Messages.ClaimsService.ValidateLossNoticeAircraftAppraisal.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginValidateLossNoticeAircraftAppraisal
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndValidateLossNoticeAircraftAppraisal(e As IAsyncResult) As Messages.ClaimsService.ValidateLossNoticeAircraftAppraisal.Response _
            Implements Interfaces.IClaimsService.EndValidateLossNoticeAircraftAppraisal
            Throw New NotImplementedException
        End Function

#End Region

#Region "Validate-SHELLPOLICY"

        ''' <summary>
        ''' Policy-level validation outside the airport/aircraft grid; the string passed is
        ''' "ValidateShellPolicy".
        ''' </summary>
        Public Function ValidateShellPolicy(request As Messages.ClaimsService.ValidateShellPolicy.Request) As Messages.ClaimsService.ValidateShellPolicy.Response _
            Implements Interfaces.IClaimsService.ValidateShellPolicy
            Return MyBase.Execute(Of Messages.ClaimsService.ValidateShellPolicy.Request, Messages.ClaimsService.ValidateShellPolicy.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for shell-policy validation; this is the last operation in the file
        ''' to carry a Begin/End pair until LoadClaimsDataForPolicyNumber.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginValidateShellPolicy(request As Messages.ClaimsService.ValidateShellPolicy.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginValidateShellPolicy
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndValidateShellPolicy(e As IAsyncResult) As Messages.ClaimsService.ValidateShellPolicy.Response _
            Implements Interfaces.IClaimsService.EndValidateShellPolicy
            Throw New NotImplementedException
        End Function

#End Region

#Region " OffsetFeatureDeductible "

        ''' <summary>
        ''' Unlike the members above, this operation has no Begin/End pair beside it; only the
        ''' synchronous call is defined, forwarding with the name "OffsetFeatureDeductible".
        ''' </summary>
        Public Function OffsetFeatureDeductible(request As Messages.ClaimsService.OffsetFeatureDeductible.Request) As Messages.ClaimsService.OffsetFeatureDeductible.Response _
            Implements Interfaces.IClaimsService.OffsetFeatureDeductible
            Return MyBase.Execute(Of Messages.ClaimsService.OffsetFeatureDeductible.Request, Messages.ClaimsService.OffsetFeatureDeductible.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

#Region " IsExternalPackagePolicy "

        ''' <summary>
        ''' Method name and message namespace differ: the types come from IsExternalPackagePolicy,
        ''' but GetCurrentMethod().Name yields "ExternalCheckIsPackagePolicy", and that method name
        ''' is the string Execute receives.
        ''' </summary>
        Public Function ExternalCheckIsPackagePolicy(request As Messages.ClaimsService.IsExternalPackagePolicy.Request) _
            As Messages.ClaimsService.IsExternalPackagePolicy.Response _
            Implements Interfaces.IClaimsService.ExternalCheckIsPackagePolicy

            ' The line continuations only spread the call over three lines; it is the same
            ' Execute(Of TRequest, TResponse)(request, name) form as the single-line members.
            Return MyBase.Execute(Of Messages.ClaimsService.IsExternalPackagePolicy.Request, _
                                    Messages.ClaimsService.IsExternalPackagePolicy.Response) _
                                 (request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

#End Region

#Region "GetClaimCount"

        ''' <summary>
        ''' Claim-count query, forwarded with the name "GetClaimCount"; no asynchronous twin is
        ''' declared alongside it.
        ''' </summary>
        Public Function GetClaimCount(request As Messages.ClaimsService.GetClaimCount.Request) As Messages.ClaimsService.GetClaimCount.Response _
            Implements Interfaces.IClaimsService.GetClaimCount

            Return MyBase.Execute(Of Messages.ClaimsService.GetClaimCount.Request, Messages.ClaimsService.GetClaimCount.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

#End Region

#Region "Save Claim First Party Subrogation"

        ''' <summary>
        ''' Saves first-party subrogation records; the string passed is
        ''' "SaveClaimFirstPartySubrogations", plural, matching the message namespace exactly.
        ''' </summary>
        Public Function SaveClaimFirstPartySubrogations(request As Messages.ClaimsService.SaveClaimFirstPartySubrogations.Request) As Messages.ClaimsService.SaveClaimFirstPartySubrogations.Response _
            Implements Interfaces.IClaimsService.SaveClaimFirstPartySubrogations

            Return MyBase.Execute(Of Messages.ClaimsService.SaveClaimFirstPartySubrogations.Request, Messages.ClaimsService.SaveClaimFirstPartySubrogations.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

#End Region

#Region "All Subro Feature Query"

        ''' <summary>
        ''' Subrogation feature query, forwarded with the name "LoadAllSubroFeatures" and the
        ''' abbreviated spelling kept as it stands.
        ''' </summary>
        Public Function LoadAllSubroFeatures(request As Messages.ClaimsService.LoadAllSubroFeatures.Request) As Messages.ClaimsService.LoadAllSubroFeatures.Response _
            Implements Interfaces.IClaimsService.LoadAllSubroFeatures
            Return MyBase.Execute(Of Messages.ClaimsService.LoadAllSubroFeatures.Request, Messages.ClaimsService.LoadAllSubroFeatures.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
#End Region

#Region "Load Claims Data for a given Policy Number"
        ''' <summary>
        ''' Policy-number lookup, forwarded with the name "LoadClaimsDataForPolicyNumber"; unlike
        ''' the few calls just above, it regains a hidden Begin/End pair.
        ''' </summary>
        Public Function LoadClaimsDataForPolicyNumber(request As Messages.ClaimsService.LoadClaimsDataForPolicyNumber.Request) As Messages.ClaimsService.LoadClaimsDataForPolicyNumber.Response _
            Implements Interfaces.IClaimsService.LoadClaimsDataForPolicyNumber
            Return MyBase.Execute(Of Messages.ClaimsService.LoadClaimsDataForPolicyNumber.Request, Messages.ClaimsService.LoadClaimsDataForPolicyNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' Hidden Begin member required by IClaimsService; callers wanting this lookup use the
        ''' synchronous LoadClaimsDataForPolicyNumber.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadClaimsDataForPolicyNumber(request As Messages.ClaimsService.LoadClaimsDataForPolicyNumber.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult _
            Implements Interfaces.IClaimsService.BeginLoadClaimsDataForPolicyNumber
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' Hidden End twin; it has no pending operation to finish, because the Begin member above
        ''' never starts one.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadClaimsDataForPolicyNumber(e As IAsyncResult) As Messages.ClaimsService.LoadClaimsDataForPolicyNumber.Response _
            Implements Interfaces.IClaimsService.EndLoadClaimsDataForPolicyNumber
            Throw New NotImplementedException
        End Function

#End Region

    End Class

End Namespace
