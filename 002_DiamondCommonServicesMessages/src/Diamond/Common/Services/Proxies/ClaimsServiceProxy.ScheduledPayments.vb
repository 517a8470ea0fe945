Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Diagnostics
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Interfaces
Imports Ins = Ralrolor.RuleEngine.Common

Namespace Global.Diamond.Common.Services.Proxies
Partial Public Class ClaimsServiceProxy
    Inherits ProxyBase
    Implements IClaimsService

#Region "Scheduled Payment"
    ''' <summary>
    ''' Every asynchronous Begin and End member in this class throws NotImplementedException,
    ''' whatever arguments it gets, including a null IAsyncResult. EditorBrowsable(Never) only hides
    ''' them from IntelliSense in other projects. They stay public and compile at any call site, so
    ''' a call fails at run time, not at build time.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadScheduledPaymentCycle(e As IAsyncResult) As Messages.ClaimsService.LoadScheduledPaymentCycle.Response
        ' The declared return type ties this End member to the LoadScheduledPaymentCycle response
        ' type. The body exits by exception, so no response of that type is ever built or returned
        ' here.
        Throw New NotImplementedException()
    End Function
#End Region
#Region "Scheduled Payment Cycle List"
    ''' <summary>
    ''' Every synchronous member has this shape. It hands the request, unchanged and with no null
    ''' check, to the inherited Execute. It names the request and response types explicitly and
    ''' passes the name of the running method. GetCurrentMethod.Name gives the plain method name,
    ''' here "LoadScheduledPaymentCycleList".
    ''' </summary>
    Public Function LoadScheduledPaymentCycleList(ByVal request As Messages.ClaimsService.LoadScheduledPaymentCycleList.Request) As Messages.ClaimsService.LoadScheduledPaymentCycleList.Response Implements Interfaces.IClaimsService.LoadScheduledPaymentCycleList
        ' The operation name comes from the method's own name, not from the Implements clause.
        ' Renaming the method changes the string Execute receives, even though Implements still
        ' binds it to the same interface member.
        Return Execute(Of Messages.ClaimsService.LoadScheduledPaymentCycleList.Request, Messages.ClaimsService.LoadScheduledPaymentCycleList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' The Begin/End members carry no Implements clause, so code holding an IClaimsService
    ''' reference never reaches them. Reaching them takes a reference typed as ClaimsServiceProxy.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadScheduledPaymentCycleList(request As Messages.ClaimsService.LoadScheduledPaymentCycleList.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        ' The square brackets in [object] let the reserved keyword Object serve as a parameter
        ' name. The throw is the first statement, so neither the callback nor that state value is
        ' read or invoked.
        Throw New NotImplementedException()
    End Function
    ''' <summary>
    ''' This End member declares the same response type that LoadScheduledPaymentCycleList returns
    ''' synchronously. Both call styles agree on the result type, but only the synchronous one
    ''' yields a value.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadScheduledPaymentCycleList(e As IAsyncResult) As Messages.ClaimsService.LoadScheduledPaymentCycleList.Response
        ' A caller who tries BeginLoadScheduledPaymentCycleList first gets its exception there and
        ' so never holds an IAsyncResult from this class to pass in here.
        Throw New NotImplementedException()
    End Function
#End Region
#Region "Delete Scheduled Payment Cycle"
    ''' <summary>
    ''' Calls made through an IClaimsService reference land here by way of the Implements clause.
    ''' The reply is whatever Execute returns for "DeleteScheduledPaymentCycle", handed back without
    ''' inspection or wrapping.
    ''' </summary>
    Public Function DeleteScheduledPaymentCycle(ByVal request As Messages.ClaimsService.DeleteScheduledPaymentCycle.Request) As Messages.ClaimsService.DeleteScheduledPaymentCycle.Response Implements Interfaces.IClaimsService.DeleteScheduledPaymentCycle
        ' The request and response type arguments must be the pair from the same message namespace
        ' as the signature. When this body is copied for a new operation, the name argument
        ' follows automatically but the type arguments do not.
        Return Execute(Of Messages.ClaimsService.DeleteScheduledPaymentCycle.Request, Messages.ClaimsService.DeleteScheduledPaymentCycle.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' The parameters follow the Begin half of the .NET asynchronous pattern: the request, an
    ''' AsyncCallback and a caller state object, with an IAsyncResult returned. This matches the
    ''' request type of DeleteScheduledPaymentCycle.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginDeleteScheduledPaymentCycle(request As Messages.ClaimsService.DeleteScheduledPaymentCycle.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        ' The exception is raised before any work starts, so no delete request reaches Execute on
        ' this path. Only DeleteScheduledPaymentCycle forwards one.
        Throw New NotImplementedException()
    End Function
    ''' <summary>
    ''' The IAsyncResult parameter is named e, so a caller passing it as a named argument must write
    ''' e:= rather than a longer name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndDeleteScheduledPaymentCycle(e As IAsyncResult) As Messages.ClaimsService.DeleteScheduledPaymentCycle.Response
        ' The declared DeleteScheduledPaymentCycle response type matches the synchronous member's,
        ' but this path ends in the exception and returns nothing.
        Throw New NotImplementedException()
    End Function
#End Region
#Region "Load Scheduled Payment Cycle Transactions"
    ''' <summary>
    ''' Forwards to Execute with the LoadScheduledPaymentCycleTransactions message types. No Try
    ''' block surrounds the call, so any exception Execute raises reaches the caller unchanged.
    ''' </summary>
    Public Function LoadScheduledPaymentCycleTransactions(ByVal request As Messages.ClaimsService.LoadScheduledPaymentCycleTransactions.Request) As Messages.ClaimsService.LoadScheduledPaymentCycleTransactions.Response Implements Interfaces.IClaimsService.LoadScheduledPaymentCycleTransactions
        ' The operation name sent is "LoadScheduledPaymentCycleTransactions", which is distinct
        ' from "LoadScheduledPaymentCycleList" even though both act on payment cycles.
        Return Execute(Of Messages.ClaimsService.LoadScheduledPaymentCycleTransactions.Request, Messages.ClaimsService.LoadScheduledPaymentCycleTransactions.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' Renaming this Begin member does not change the operation name that
    ''' LoadScheduledPaymentCycleTransactions sends. Only the synchronous member reads its own name
    ''' through reflection.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadScheduledPaymentCycleTransactions(request As Messages.ClaimsService.LoadScheduledPaymentCycleTransactions.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        ' No state is kept on the proxy between a Begin and an End call in this class. The body
        ' throws without storing the callback or the state value anywhere.
        Throw New NotImplementedException()
    End Function
    ''' <summary>
    ''' This End member and its Begin partner share only their name stem and message types. Nothing
    ''' in the class links an IAsyncResult from one to the other.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadScheduledPaymentCycleTransactions(e As IAsyncResult) As Messages.ClaimsService.LoadScheduledPaymentCycleTransactions.Response
        ' The exception is constructed without arguments, so it carries the default message.
        ' Catching NotImplementedException is the only way a caller of this member continues past
        ' it.
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Change Scheduled Payment Cycle Status"
    ''' <summary>
    ''' Whatever the request carries travels to Execute untouched under the name
    ''' "ChangeScheduledPaymentCycleStatus". This proxy reads none of its properties.
    ''' </summary>
    Public Function ChangeScheduledPaymentCycleStatus(ByVal request As Messages.ClaimsService.ChangeScheduledPaymentCycleStatus.Request) As Messages.ClaimsService.ChangeScheduledPaymentCycleStatus.Response Implements Interfaces.IClaimsService.ChangeScheduledPaymentCycleStatus
        ' A null request is passed on to Execute as is. Whatever happens with it is decided there,
        ' not in this proxy.
        Return Execute(Of Messages.ClaimsService.ChangeScheduledPaymentCycleStatus.Request, Messages.ClaimsService.ChangeScheduledPaymentCycleStatus.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' This Begin member takes the same request type as ChangeScheduledPaymentCycleStatus, so a
    ''' request built for the synchronous call also compiles against it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginChangeScheduledPaymentCycleStatus(request As Messages.ClaimsService.ChangeScheduledPaymentCycleStatus.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        ' The exception is raised on the calling thread at the moment of the call. Nothing is
        ' queued to run later, and the callback is never scheduled.
        Throw New NotImplementedException()
    End Function
    ''' <summary>
    ''' Calling this End member never blocks, because it throws at once rather than waiting on the
    ''' IAsyncResult it receives.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndChangeScheduledPaymentCycleStatus(e As IAsyncResult) As Messages.ClaimsService.ChangeScheduledPaymentCycleStatus.Response
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Save Scheduled Payment Cycle"
    ''' <summary>
    ''' Sends "SaveScheduledPaymentCycle" with the matching Save request and response types.
    ''' Whatever Execute returns, Nothing included, is passed straight back to the caller.
    ''' </summary>
    Public Function SaveScheduledPaymentCycle(ByVal request As Messages.ClaimsService.SaveScheduledPaymentCycle.Request) As Messages.ClaimsService.SaveScheduledPaymentCycle.Response Implements Interfaces.IClaimsService.SaveScheduledPaymentCycle
        ' GetCurrentMethod is a reflection call evaluated on every invocation, not a compile-time
        ' constant. The name string is therefore looked up afresh each time this line runs.
        Return Execute(Of Messages.ClaimsService.SaveScheduledPaymentCycle.Request, Messages.ClaimsService.SaveScheduledPaymentCycle.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' Save has a Begin/End pair here, as Delete does. ProcessSubroNotesStreamReader at the end of
    ''' the class has none.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSaveScheduledPaymentCycle(request As Messages.ClaimsService.SaveScheduledPaymentCycle.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        ' However the request argument is populated, it is never forwarded, because this line
        ' throws before anything else happens.
        Throw New NotImplementedException()
    End Function
    ''' <summary>
    ''' This End member declares the SaveScheduledPaymentCycle response type, the same one the
    ''' synchronous Save member returns from Execute.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSaveScheduledPaymentCycle(e As IAsyncResult) As Messages.ClaimsService.SaveScheduledPaymentCycle.Response
        Throw New NotImplementedException()
    End Function
#End Region
#Region "Assignments"
    ''' <summary>
    ''' The request type is specific to this operation, so the compiler rejects a LoadAssignment
    ''' request passed here. The type arguments to Execute must name this same
    ''' LoadAssignmentListForPersonnel pair.
    ''' </summary>
    Public Function LoadAssignmentListForPersonnel(ByVal request As Messages.ClaimsService.LoadAssignmentListForPersonnel.Request) As Messages.ClaimsService.LoadAssignmentListForPersonnel.Response Implements Interfaces.IClaimsService.LoadAssignmentListForPersonnel
        ' The operation name sent is "LoadAssignmentListForPersonnel". A caller wanting one
        ' assignment rather than a list uses LoadAssignment, which sends its own name.
        Return Execute(Of Messages.ClaimsService.LoadAssignmentListForPersonnel.Request, Messages.ClaimsService.LoadAssignmentListForPersonnel.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' Holders of an IClaimsService reference cannot reach this Begin member for the assignment
    ''' list. Only the synchronous LoadAssignmentListForPersonnel is bound to the interface.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadAssignmentListForPersonnel(request As Messages.ClaimsService.LoadAssignmentListForPersonnel.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    ''' <summary>
    ''' This End member's return type matches the list response of LoadAssignmentListForPersonnel,
    ''' not the single-assignment response of LoadAssignment.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadAssignmentListForPersonnel(e As IAsyncResult) As Messages.ClaimsService.LoadAssignmentListForPersonnel.Response
        Throw New NotImplementedException()
    End Function
#End Region
#Region "Load Assignment"
    ''' <summary>
    ''' Sends "LoadAssignment". Both type arguments are spelled out because VB can infer the request
    ''' type from the argument but cannot infer the response type, which appears only in the return.
    ''' </summary>
    Public Function LoadAssignment(ByVal request As Messages.ClaimsService.LoadAssignment.Request) As Messages.ClaimsService.LoadAssignment.Response Implements Interfaces.IClaimsService.LoadAssignment
        Return Execute(Of Messages.ClaimsService.LoadAssignment.Request, Messages.ClaimsService.LoadAssignment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' This Begin member mirrors LoadAssignment's request type. Its state parameter accepts any
    ''' Object, Nothing included, without effect, since the body throws first.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadAssignment(request As Messages.ClaimsService.LoadAssignment.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadAssignment(e As IAsyncResult) As Messages.ClaimsService.LoadAssignment.Response
        Throw New NotImplementedException()
    End Function
#End Region
#Region "Save Assignment"
    ''' <summary>
    ''' Forwards to Execute under the name "SaveAssignment". The method has no side effect of its
    ''' own beyond that single call.
    ''' </summary>
    Public Function SaveAssignment(ByVal request As Messages.ClaimsService.SaveAssignment.Request) As Messages.ClaimsService.SaveAssignment.Response Implements Interfaces.IClaimsService.SaveAssignment
        Return Execute(Of Messages.ClaimsService.SaveAssignment.Request, Messages.ClaimsService.SaveAssignment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' The Begin form of SaveAssignment keeps the same request type, so a caller switching between
    ''' the two styles changes only the call shape, not the message.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSaveAssignment(request As Messages.ClaimsService.SaveAssignment.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSaveAssignment(e As IAsyncResult) As Messages.ClaimsService.SaveAssignment.Response
        Throw New NotImplementedException()
    End Function
#End Region
#Region "Delete Assignment"
    ''' <summary>
    ''' Sends "DeleteAssignment", and Execute is called exactly once per invocation. Any retry would
    ''' have to come from the caller or from Execute itself, since this method has no loop or
    ''' handler.
    ''' </summary>
    Public Function DeleteAssignment(ByVal request As Messages.ClaimsService.DeleteAssignment.Request) As Messages.ClaimsService.DeleteAssignment.Response Implements Interfaces.IClaimsService.DeleteAssignment
        Return Execute(Of Messages.ClaimsService.DeleteAssignment.Request, Messages.ClaimsService.DeleteAssignment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' As with the other assignment members, this Begin member has no Implements clause and is
    ''' reachable only through a ClaimsServiceProxy-typed reference.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginDeleteAssignment(request As Messages.ClaimsService.DeleteAssignment.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndDeleteAssignment(e As IAsyncResult) As Messages.ClaimsService.DeleteAssignment.Response
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Set Out Of Office For Personnel"
    ''' <summary>
    ''' The Implements clause binds this to IClaimsService.SetOutOfOfficeForPersonnel. The method
    ''' name it reads at run time is therefore the one Execute receives.
    ''' </summary>
    Public Function SetOutOfOfficeForPersonnel(ByVal request As Messages.ClaimsService.SetOutOfOfficeForPersonnel.Request) As Messages.ClaimsService.SetOutOfOfficeForPersonnel.Response Implements Interfaces.IClaimsService.SetOutOfOfficeForPersonnel
        ' The operation name sent is "SetOutOfOfficeForPersonnel". This member only forwards; it
        ' keeps no out-of-office state of its own.
        Return Execute(Of Messages.ClaimsService.SetOutOfOfficeForPersonnel.Request, Messages.ClaimsService.SetOutOfOfficeForPersonnel.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' The Begin form accepts the same SetOutOfOfficeForPersonnel request as the synchronous
    ''' member. Nothing from the request is forwarded on this path.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSetOutOfOfficeForPersonnel(request As Messages.ClaimsService.SetOutOfOfficeForPersonnel.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    ''' <summary>
    ''' This End member returns the SetOutOfOfficeForPersonnel response type in its signature only.
    ''' The body ends in the exception.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSetOutOfOfficeForPersonnel(e As IAsyncResult) As Messages.ClaimsService.SetOutOfOfficeForPersonnel.Response
        Throw New NotImplementedException()
    End Function

#End Region

#Region "Load Assignment Display Data"
    ''' <summary>
    ''' Implements ties this member to IClaimsService.LoadAssignmentDisplayData. A caller through
    ''' the interface gets exactly the response Execute returns.
    ''' </summary>
    Public Function LoadAssignmentDisplayData(ByVal request As Messages.ClaimsService.LoadAssignmentDisplayData.Request) As Messages.ClaimsService.LoadAssignmentDisplayData.Response Implements Interfaces.IClaimsService.LoadAssignmentDisplayData
        ' The operation name sent is "LoadAssignmentDisplayData", separate from "LoadAssignment",
        ' so the two can return different response types.
        Return Execute(Of Messages.ClaimsService.LoadAssignmentDisplayData.Request, Messages.ClaimsService.LoadAssignmentDisplayData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' This Begin member shares the LoadAssignmentDisplayData request type, which is distinct from
    ''' the plain LoadAssignment request.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadAssignmentDisplayData(request As Messages.ClaimsService.LoadAssignmentDisplayData.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadAssignmentDisplayData(e As IAsyncResult) As Messages.ClaimsService.LoadAssignmentDisplayData.Response
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Load Claim Loss Types Version"
    ''' <summary>
    ''' The type arguments fix both what is sent and the response type handed back. Here that is the
    ''' LoadClaimLossTypesVersion pair.
    ''' </summary>
    Public Function LoadClaimLossTypesVersion(ByVal request As Messages.ClaimsService.LoadClaimLossTypesVersion.Request) As Messages.ClaimsService.LoadClaimLossTypesVersion.Response Implements Interfaces.IClaimsService.LoadClaimLossTypesVersion
        ' The loss types and tracking types version members form two load/save pairs with parallel
        ' names. Each sends its own method name, so swapping a body between them changes which
        ' operation Execute is asked for.
        Return Execute(Of Messages.ClaimsService.LoadClaimLossTypesVersion.Request, Messages.ClaimsService.LoadClaimLossTypesVersion.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' The Begin form for loss types takes the same request as the synchronous member but forwards
    ''' nothing to Execute.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadClaimLossTypesVersion(request As Messages.ClaimsService.LoadClaimLossTypesVersion.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadClaimLossTypesVersion(e As IAsyncResult) As Messages.ClaimsService.LoadClaimLossTypesVersion.Response
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Save Claim Loss Types Version"
    ''' <summary>
    ''' This is the save counterpart of LoadClaimLossTypesVersion and sends
    ''' "SaveClaimLossTypesVersion". Nothing here orders a save after a load; each call stands
    ''' alone.
    ''' </summary>
    Public Function SaveClaimLossTypesVersion(ByVal request As Messages.ClaimsService.SaveClaimLossTypesVersion.Request) As Messages.ClaimsService.SaveClaimLossTypesVersion.Response Implements Interfaces.IClaimsService.SaveClaimLossTypesVersion
        Return Execute(Of Messages.ClaimsService.SaveClaimLossTypesVersion.Request, Messages.ClaimsService.SaveClaimLossTypesVersion.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' No Begin member in this class calls the synchronous one it sits beside. Each Begin member
    ''' throws independently.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSaveClaimLossTypesVersion(request As Messages.ClaimsService.SaveClaimLossTypesVersion.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSaveClaimLossTypesVersion(e As IAsyncResult) As Messages.ClaimsService.SaveClaimLossTypesVersion.Response
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Load Claim Tracking Types Version"
    ''' <summary>
    ''' Sends "LoadClaimTrackingTypesVersion". The tracking and loss types members share no fields
    ''' in this proxy, so a call to one leaves the other's behaviour here unchanged.
    ''' </summary>
    Public Function LoadClaimTrackingTypesVersion(ByVal request As Messages.ClaimsService.LoadClaimTrackingTypesVersion.Request) As Messages.ClaimsService.LoadClaimTrackingTypesVersion.Response Implements Interfaces.IClaimsService.LoadClaimTrackingTypesVersion
        Return Execute(Of Messages.ClaimsService.LoadClaimTrackingTypesVersion.Request, Messages.ClaimsService.LoadClaimTrackingTypesVersion.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' This Begin member takes the LoadClaimTrackingTypesVersion request. A loss types request does
    ''' not match this parameter type.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadClaimTrackingTypesVersion(request As Messages.ClaimsService.LoadClaimTrackingTypesVersion.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadClaimTrackingTypesVersion(e As IAsyncResult) As Messages.ClaimsService.LoadClaimTrackingTypesVersion.Response
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Save Claim Tracking Types Version"
    ''' <summary>
    ''' Sends "SaveClaimTrackingTypesVersion" with its own request and response pair. It is the last
    ''' of the four version members.
    ''' </summary>
    Public Function SaveClaimTrackingTypesVersion(ByVal request As Messages.ClaimsService.SaveClaimTrackingTypesVersion.Request) As Messages.ClaimsService.SaveClaimTrackingTypesVersion.Response Implements Interfaces.IClaimsService.SaveClaimTrackingTypesVersion
        Return Execute(Of Messages.ClaimsService.SaveClaimTrackingTypesVersion.Request, Messages.ClaimsService.SaveClaimTrackingTypesVersion.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' The Begin form of the tracking types save follows the same request, callback and state shape
    ''' as every other Begin member here.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSaveClaimTrackingTypesVersion(request As Messages.ClaimsService.SaveClaimTrackingTypesVersion.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSaveClaimTrackingTypesVersion(e As IAsyncResult) As Messages.ClaimsService.SaveClaimTrackingTypesVersion.Response
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Load Claim Appraisals CCC"
    ''' <summary>
    ''' Sends the plural "LoadClaimAppraisalsCCC". Execute decides how the request is carried out,
    ''' and the response is returned directly.
    ''' </summary>
    Public Function LoadClaimAppraisalsCCC(ByVal request As Messages.ClaimsService.LoadClaimAppraisalsCCC.Request) As Messages.ClaimsService.LoadClaimAppraisalsCCC.Response Implements Interfaces.IClaimsService.LoadClaimAppraisalsCCC
        ' This name differs from LoadClaimAppraisalCCC below by a single "s". The operation name
        ' and both message types follow that spelling, so moving code between the two means
        ' changing all three together.
        Return Execute(Of Messages.ClaimsService.LoadClaimAppraisalsCCC.Request, Messages.ClaimsService.LoadClaimAppraisalsCCC.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' This Begin member uses the plural LoadClaimAppraisalsCCC request type, matching its
    ''' synchronous partner rather than the singular one below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadClaimAppraisalsCCC(request As Messages.ClaimsService.LoadClaimAppraisalsCCC.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadClaimAppraisalsCCC(e As IAsyncResult) As Messages.ClaimsService.LoadClaimAppraisalsCCC.Response
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Load Claim Appraisal CCC"
    ''' <summary>
    ''' Implements binds this singular member to IClaimsService.LoadClaimAppraisalCCC. Its reflected
    ''' name carries no trailing "s".
    ''' </summary>
    Public Function LoadClaimAppraisalCCC(ByVal request As Messages.ClaimsService.LoadClaimAppraisalCCC.Request) As Messages.ClaimsService.LoadClaimAppraisalCCC.Response Implements Interfaces.IClaimsService.LoadClaimAppraisalCCC
        ' The operation name sent is "LoadClaimAppraisalCCC", the single-appraisal form. It must
        ' stay paired with the LoadClaimAppraisalCCC request and response types, not the plural
        ' ones above.
        Return Execute(Of Messages.ClaimsService.LoadClaimAppraisalCCC.Request, Messages.ClaimsService.LoadClaimAppraisalCCC.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' The singular Begin member takes the LoadClaimAppraisalCCC request. Confusing it with the
    ''' plural form would fail only at the type level, since both throw.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadClaimAppraisalCCC(request As Messages.ClaimsService.LoadClaimAppraisalCCC.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadClaimAppraisalCCC(e As IAsyncResult) As Messages.ClaimsService.LoadClaimAppraisalCCC.Response
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Save Claim Appraisal CCC"
    ''' <summary>
    ''' Saves use the singular Appraisal spelling. The operation name "SaveClaimAppraisalCCC" and
    ''' both type arguments follow it.
    ''' </summary>
    Public Function SaveClaimAppraisalCCC(ByVal request As Messages.ClaimsService.SaveClaimAppraisalCCC.Request) As Messages.ClaimsService.SaveClaimAppraisalCCC.Response Implements Interfaces.IClaimsService.SaveClaimAppraisalCCC
        Return Execute(Of Messages.ClaimsService.SaveClaimAppraisalCCC.Request, Messages.ClaimsService.SaveClaimAppraisalCCC.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSaveClaimAppraisalCCC(request As Messages.ClaimsService.SaveClaimAppraisalCCC.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSaveClaimAppraisalCCC(e As IAsyncResult) As Messages.ClaimsService.SaveClaimAppraisalCCC.Response
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Request Appraiser"
    ''' <summary>
    ''' Implements binds this to IClaimsService.RequestAppraiser. The request goes to Execute
    ''' unchanged.
    ''' </summary>
    Public Function RequestAppraiser(ByVal request As Messages.ClaimsService.RequestAppraiser.Request) As Messages.ClaimsService.RequestAppraiser.Response Implements Interfaces.IClaimsService.RequestAppraiser
        ' RequestAppraiser and SelectAppraiser send different operation names, "RequestAppraiser"
        ' and "SelectAppraiser". Each call goes through Execute once, with no ordering between
        ' them enforced here.
        Return Execute(Of Messages.ClaimsService.RequestAppraiser.Request, Messages.ClaimsService.RequestAppraiser.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' This Begin member shares RequestAppraiser's request type. Its IAsyncResult return is
    ''' declared but never produced.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginRequestAppraiser(request As Messages.ClaimsService.RequestAppraiser.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndRequestAppraiser(e As IAsyncResult) As Messages.ClaimsService.RequestAppraiser.Response
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Select Appraiser"
    ''' <summary>
    ''' Sends "SelectAppraiser" with its own message pair. No result from an earlier
    ''' RequestAppraiser call is consulted or passed along here.
    ''' </summary>
    Public Function SelectAppraiser(ByVal request As Messages.ClaimsService.SelectAppraiser.Request) As Messages.ClaimsService.SelectAppraiser.Response Implements Interfaces.IClaimsService.SelectAppraiser
        Return Execute(Of Messages.ClaimsService.SelectAppraiser.Request, Messages.ClaimsService.SelectAppraiser.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' The Begin form of SelectAppraiser has the same parameter shape as every other Begin member
    ''' in the class and behaves the same way.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSelectAppraiser(request As Messages.ClaimsService.SelectAppraiser.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSelectAppraiser(e As IAsyncResult) As Messages.ClaimsService.SelectAppraiser.Response
        Throw New NotImplementedException()
    End Function
#End Region

#Region "AddClaimAppraisalCCCEvent"
    ''' <summary>
    ''' Implements ties this to IClaimsService.AddClaimAppraisalCCCEvent. The reflected name passed
    ''' to Execute matches the method name exactly.
    ''' </summary>
    Public Function AddClaimAppraisalCCCEvent(ByVal request As Messages.ClaimsService.AddClaimAppraisalCCCEvent.Request) As Messages.ClaimsService.AddClaimAppraisalCCCEvent.Response Implements Interfaces.IClaimsService.AddClaimAppraisalCCCEvent
        ' The operation name sent is "AddClaimAppraisalCCCEvent". This proxy adds nothing to the
        ' request before forwarding it.
        Return Execute(Of Messages.ClaimsService.AddClaimAppraisalCCCEvent.Request, Messages.ClaimsService.AddClaimAppraisalCCCEvent.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' This Begin member takes the AddClaimAppraisalCCCEvent request. Because the body throws
    ''' first, no event request is forwarded this way.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginAddClaimAppraisalCCCEvent(request As Messages.ClaimsService.AddClaimAppraisalCCCEvent.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndAddClaimAppraisalCCCEvent(e As IAsyncResult) As Messages.ClaimsService.AddClaimAppraisalCCCEvent.Response
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Create Claims XML"
    ''' <summary>
    ''' The interface member and the message types all use the same "CreateClaimsXML" casing. The
    ''' reflected name sent to Execute matches them character for character.
    ''' </summary>
    Public Function CreateClaimsXML(ByVal request As Messages.ClaimsService.CreateClaimsXML.Request) As Messages.ClaimsService.CreateClaimsXML.Response Implements Interfaces.IClaimsService.CreateClaimsXML
        ' The operation name sent is "CreateClaimsXML", with the capitalised "XML" exactly as the
        ' method is spelled. Changing the casing of the method name changes this string too.
        Return Execute(Of Messages.ClaimsService.CreateClaimsXML.Request, Messages.ClaimsService.CreateClaimsXML.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' This Begin member for CreateClaimsXML shares its request type. The callback argument, even
    ''' when supplied, is not invoked.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginCreateClaimsXML(request As Messages.ClaimsService.CreateClaimsXML.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndCreateClaimsXML(e As IAsyncResult) As Messages.ClaimsService.CreateClaimsXML.Response
        Throw New NotImplementedException()
    End Function
#End Region

#Region "ProcessSubroNotes"
    ''' <summary>
    ''' Implements binds this to IClaimsService.ProcessSubroNotes. The response comes back exactly
    ''' as Execute returns it.
    ''' </summary>
    Public Function ProcessSubroNotes(ByVal request As Messages.ClaimsService.ProcessSubroNotes.Request) As Messages.ClaimsService.ProcessSubroNotes.Response Implements Interfaces.IClaimsService.ProcessSubroNotes
        ' The operation name sent is "ProcessSubroNotes". The stream-reader form below is a
        ' separate operation with its own message types.
        Return Execute(Of Messages.ClaimsService.ProcessSubroNotes.Request, Messages.ClaimsService.ProcessSubroNotes.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' The Begin form takes the ProcessSubroNotes request, not the stream-reader request used by
    ''' the member at the end of the class.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginProcessSubroNotes(request As Messages.ClaimsService.ProcessSubroNotes.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        Throw New NotImplementedException()
    End Function
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndProcessSubroNotes(e As IAsyncResult) As Messages.ClaimsService.ProcessSubroNotes.Response
        Throw New NotImplementedException()
    End Function
#End Region

#Region "ProcessSubroNotesStreamReader"
    ''' <summary>
    ''' This member sends "ProcessSubroNotesStreamReader", not "ProcessSubroNotes", so Execute sees
    ''' two distinct operations even though the names share a prefix. No Begin/End pair accompanies
    ''' it in this class.
    ''' </summary>
    Public Function ProcessSubroNotesStreamReader(ByVal request As Messages.ClaimsService.ProcessSubroNotesStreamReader.Request) As Messages.ClaimsService.ProcessSubroNotesStreamReader.Response Implements Interfaces.IClaimsService.ProcessSubroNotesStreamReader
        ' This is the last forwarding member and has the same one-call shape as the rest. The
        ' ProcessSubroNotesStreamReader type arguments pair it with its own response type.
        Return Execute(Of Messages.ClaimsService.ProcessSubroNotesStreamReader.Request, Messages.ClaimsService.ProcessSubroNotesStreamReader.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function
#End Region

End Class
End Namespace
