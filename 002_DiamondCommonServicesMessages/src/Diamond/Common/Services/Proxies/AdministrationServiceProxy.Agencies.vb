Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports Diamond.Common.Services.Interfaces
Imports System.ServiceModel

Namespace Global.Diamond.Common.Services.Proxies
Partial Public Class AdministrationServiceProxy
    Inherits ProxyBase
    Implements IAdministrationService

#Region " LoadCommission "

    ''' <summary>
    ''' All Begin and End members in this class throw NotImplementedException. They exist only
    ''' because IAdministrationService declares the asynchronous pairs, and Implements requires a
    ''' body for each. EditorBrowsable Never only hides them from IntelliSense in other projects.
    ''' Callers can still invoke them at run time and will get the exception.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadCommission(request As Messages.AdministrationService.LoadCommission.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadCommission
        ' The throw comes before request, callback or the state object is used, so the callback is
        ' never invoked and no IAsyncResult is ever returned.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' No Begin member returns an IAsyncResult, so End has nothing to complete. Any argument,
    ''' including Nothing, leads to the same exception.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadCommission(e As System.IAsyncResult) As Messages.AdministrationService.LoadCommission.Response Implements Interfaces.IAdministrationService.EndLoadCommission
        ' Same exception as the Begin member, so a caller that catches NotImplementedException
        ' around the pair sees one consistent failure.
        Throw New NotImplementedException()
    End Function

#End Region

#Region " LoadCommissions "

    ''' <summary>
    ''' The operation name passed to Execute comes from this method's own name at run time, here
    ''' "LoadCommissions". It does not come from the interface member in the Implements clause. VB
    ''' lets the two names differ, so renaming this method alone changes the string sent while the
    ''' interface binding stays the same.
    ''' </summary>
    Public Function LoadCommissions(request As Messages.AdministrationService.LoadCommissions.Request) As Messages.AdministrationService.LoadCommissions.Response Implements Interfaces.IAdministrationService.LoadCommissions
        ' The two type arguments must be the Request and Response of the same message namespace.
        ' The request is handed to Execute as received, and whatever Execute returns or throws
        ' reaches the caller unchanged.
        Return Execute(Of Messages.AdministrationService.LoadCommissions.Request, Messages.AdministrationService.LoadCommissions.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Hidden from IntelliSense but still callable; always throws.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadCommissions(request As Messages.AdministrationService.LoadCommissions.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadCommissions
        ' The Throw ends the function body, so no Return is needed even though the signature
        ' promises an IAsyncResult; the compiler accepts a body whose only path throws.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Always throws; no completed result exists to return.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadCommissions(e As System.IAsyncResult) As Messages.AdministrationService.LoadCommissions.Response Implements Interfaces.IAdministrationService.EndLoadCommissions
        ' The IAsyncResult parameter e is never read, so whatever object, or Nothing, a caller
        ' passes has no effect on the outcome.
        Throw New NotImplementedException()
    End Function

#End Region

#Region " LoadEFTAccount "

    ''' <summary>
    ''' Me.Execute here and the unqualified Execute in LoadCommissions call the same inherited
    ''' member, so the Me prefix changes nothing. The name sent is "LoadEFTAccount".
    ''' </summary>
    Public Function LoadEFTAccount(request As Services.Messages.AdministrationService.LoadEFTAccount.Request) As Services.Messages.AdministrationService.LoadEFTAccount.Response Implements IAdministrationService.LoadEFTAccount
        ' The signature spells the types as Services.Messages while the type arguments use
        ' Messages. Inside Diamond.Common.Services.Proxies both resolve under
        ' Diamond.Common.Services, which is why the returned Response needs no conversion.
        Return Me.Execute(Of Messages.AdministrationService.LoadEFTAccount.Request, Messages.AdministrationService.LoadEFTAccount.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' The attribute only affects editor listings; a caller holding an IAdministrationService
    ''' reference and calling BeginLoadEFTAccount still reaches this member at run time.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadEFTAccount(request As Services.Messages.AdministrationService.LoadEFTAccount.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadEFTAccount
        ' No argument check comes before the throw, so a Nothing request produces
        ' NotImplementedException, not ArgumentNullException.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Deleting this member or its Begin partner stops the class from compiling while the interface
    ''' still declares EndLoadEFTAccount.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadEFTAccount(e As System.IAsyncResult) As Messages.AdministrationService.LoadEFTAccount.Response Implements Interfaces.IAdministrationService.EndLoadEFTAccount
        ' The exception is raised on the calling thread at the moment of the call; no callback or
        ' wait handle is ever created to report it.
        Throw New NotImplementedException()
    End Function

#End Region

#Region " LoadAgencyEFTCommissionUse "

    ''' <summary>
    ''' Sends "LoadAgencyEFTCommissionUse". Renaming the method changes that name even if the
    ''' Implements clause is kept.
    ''' </summary>
    Public Function LoadAgencyEFTCommissionUse(request As Services.Messages.AdministrationService.LoadAgencyEFTCommissionUse.Request) As Services.Messages.AdministrationService.LoadAgencyEFTCommissionUse.Response Implements IAdministrationService.LoadAgencyEFTCommissionUse
        ' Request and Response type arguments come from the LoadAgencyEFTCommissionUse namespace.
        ' Mixing in another operation's types would send a mismatched message under this name.
        Return Me.Execute(Of Messages.AdministrationService.LoadAgencyEFTCommissionUse.Request, Messages.AdministrationService.LoadAgencyEFTCommissionUse.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' The parameter is written [object] because Object is a Visual Basic keyword, and the brackets
    ''' let it be used as a name; like the callback, it is never read.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadAgencyEFTCommissionUse(request As Services.Messages.AdministrationService.LoadAgencyEFTCommissionUse.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAgencyEFTCommissionUse
        ' The exception carries the default message with no operation name, so only the stack
        ' trace shows which Begin member was called.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' This End member shares its Response type with LoadAgencyEFTCommissionUse, but the
    ''' synchronous member never goes through the Begin/End pair, so this throw has no effect on it.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadAgencyEFTCommissionUse(e As System.IAsyncResult) As Messages.AdministrationService.LoadAgencyEFTCommissionUse.Response Implements Interfaces.IAdministrationService.EndLoadAgencyEFTCommissionUse
        ' Any IAsyncResult passed here is ignored before the throw, even one produced by some
        ' other object's asynchronous call.
        Throw New NotImplementedException()
    End Function

#End Region

#Region " SaveAgencyEFTCommissionUse "

    ''' <summary>
    ''' Sends "SaveAgencyEFTCommissionUse". This proxy adds no checks before the save call, so an
    ''' empty or Nothing request goes to Execute as is.
    ''' </summary>
    Public Function SaveAgencyEFTCommissionUse(request As Services.Messages.AdministrationService.SaveAgencyEFTCommissionUse.Request) As Services.Messages.AdministrationService.SaveAgencyEFTCommissionUse.Response Implements IAdministrationService.SaveAgencyEFTCommissionUse
        ' For a request r the call becomes Execute(r, "SaveAgencyEFTCommissionUse"), with the name
        ' read from this method by reflection; the method stores nothing, so a later
        ' LoadAgencyEFTCommissionUse call is a separate Execute call that knows nothing of this
        ' save.
        Return Me.Execute(Of Messages.AdministrationService.SaveAgencyEFTCommissionUse.Request, Messages.AdministrationService.SaveAgencyEFTCommissionUse.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' The attribute has to be repeated on every Begin and End member because it applies only to
    ''' the member it decorates; a new member without it would show up in completion lists.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSaveAgencyEFTCommissionUse(request As Services.Messages.AdministrationService.SaveAgencyEFTCommissionUse.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveAgencyEFTCommissionUse
        ' No reflection lookup or Execute call happens on this path, so nothing is saved when the
        ' asynchronous form is used.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The End signature, return type included, must match the interface's
    ''' EndSaveAgencyEFTCommissionUse exactly, or the Implements clause fails to compile.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSaveAgencyEFTCommissionUse(e As System.IAsyncResult) As Messages.AdministrationService.SaveAgencyEFTCommissionUse.Response Implements Interfaces.IAdministrationService.EndSaveAgencyEFTCommissionUse
        Throw New NotImplementedException()
    End Function

#End Region

#Region " LoadInvalidInstallmentNumbers "

    ''' <summary>
    ''' Sends "LoadInvalidInstallmentNumbers".
    ''' </summary>
    Public Function LoadInvalidInstallmentNumbers(request As Services.Messages.AdministrationService.LoadInvalidInstallmentNumbers.Request) As Services.Messages.AdministrationService.LoadInvalidInstallmentNumbers.Response Implements IAdministrationService.LoadInvalidInstallmentNumbers
        ' Pass-through with no caching, so each call produces a separate Execute call.
        Return Me.Execute(Of Messages.AdministrationService.LoadInvalidInstallmentNumbers.Request, Messages.AdministrationService.LoadInvalidInstallmentNumbers.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Hiding the member changes nothing about what the interface requires: adding a new operation
    ''' still means writing this attribute, a Begin body and an End body for it.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadInvalidInstallmentNumbers(request As Services.Messages.AdministrationService.LoadInvalidInstallmentNumbers.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadInvalidInstallmentNumbers
        ' The throw happens before the callback is touched, so a caller that waits for the
        ' callback to signal completion waits indefinitely unless it handles the exception at this
        ' call.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The return type is the LoadInvalidInstallmentNumbers Response, the same type the synchronous
    ''' member returns, so both forms describe one message shape.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadInvalidInstallmentNumbers(e As System.IAsyncResult) As Messages.AdministrationService.LoadInvalidInstallmentNumbers.Response Implements Interfaces.IAdministrationService.EndLoadInvalidInstallmentNumbers
        Throw New NotImplementedException()
    End Function

#End Region

#Region " LoadSelectedEFTAccount "

    ''' <summary>
    ''' Sends "LoadSelectedEFTAccount". It is a separate operation from LoadEFTAccount even though
    ''' both return account data, so the two names must not be merged.
    ''' </summary>
    Public Function LoadSelectedEFTAccount(request As Services.Messages.AdministrationService.LoadSelectedEFTAccount.Request) As Services.Messages.AdministrationService.LoadSelectedEFTAccount.Response Implements IAdministrationService.LoadSelectedEFTAccount
        ' Inside this method GetCurrentMethod returns the MethodBase of LoadSelectedEFTAccount, so
        ' a call with request r becomes Execute(r, "LoadSelectedEFTAccount") with the two
        ' LoadSelectedEFTAccount types; the same data sent through LoadEFTAccount would go out as
        ' "LoadEFTAccount" instead.
        Return Me.Execute(Of Messages.AdministrationService.LoadSelectedEFTAccount.Request, Messages.AdministrationService.LoadSelectedEFTAccount.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' A state argument is normally handed back to the caller through IAsyncResult.AsyncState;
    ''' since no IAsyncResult is created here, the value passed in is simply dropped.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadSelectedEFTAccount(request As Services.Messages.AdministrationService.LoadSelectedEFTAccount.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadSelectedEFTAccount
        ' The method has no side effect before it throws: it makes no Execute call and does no
        ' reflection lookup.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' This End member and EndLoadEFTAccount return different Response types, so their Implements
    ''' clauses cannot be exchanged.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadSelectedEFTAccount(e As System.IAsyncResult) As Messages.AdministrationService.LoadSelectedEFTAccount.Response Implements Interfaces.IAdministrationService.EndLoadSelectedEFTAccount
        Throw New NotImplementedException()
    End Function

#End Region

#Region " LoadAvailableAgencyByCompanyStateLOB "

    ''' <summary>
    ''' Sends "LoadAvailableAgencyByCompanyStateLOB". The LOB suffix is part of the name sent and
    ''' must stay exactly as written.
    ''' </summary>
    Public Function LoadAvailableAgencyByCompanyStateLOB(request As Services.Messages.AdministrationService.LoadAvailableAgencyByCompanyStateLOB.Request) As Services.Messages.AdministrationService.LoadAvailableAgencyByCompanyStateLOB.Response Implements IAdministrationService.LoadAvailableAgencyByCompanyStateLOB
        ' The operation name is computed by reflection on each call rather than held in a string
        ' literal, so it always follows the method's current name; the cost is one reflection
        ' lookup per call.
        Return Me.Execute(Of Messages.AdministrationService.LoadAvailableAgencyByCompanyStateLOB.Request, Messages.AdministrationService.LoadAvailableAgencyByCompanyStateLOB.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' The request parameter repeats the synchronous member's Request type; changing the type in
    ''' one place without the other and without the interface breaks the Implements clause.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadAvailableAgencyByCompanyStateLOB(request As Services.Messages.AdministrationService.LoadAvailableAgencyByCompanyStateLOB.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAvailableAgencyByCompanyStateLOB
        ' The callback argument is never read before the throw, so passing Nothing for it gives
        ' the same result as passing a real delegate.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The End member does not check whether e came from BeginLoadAvailableAgencyByCompanyStateLOB;
    ''' it throws without looking at it.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadAvailableAgencyByCompanyStateLOB(e As System.IAsyncResult) As Messages.AdministrationService.LoadAvailableAgencyByCompanyStateLOB.Response Implements Interfaces.IAdministrationService.EndLoadAvailableAgencyByCompanyStateLOB
        Throw New NotImplementedException()
    End Function

#End Region

#Region " SaveAgencyCommissionDetailType "

    ''' <summary>
    ''' Sends "SaveAgencyCommissionDetailType".
    ''' </summary>
    Public Function SaveAgencyCommissionDetailType(request As Services.Messages.AdministrationService.SaveAgencyCommissionDetailType.Request) As Services.Messages.AdministrationService.SaveAgencyCommissionDetailType.Response Implements IAdministrationService.SaveAgencyCommissionDetailType
        ' The parameter type is the SaveAgencyCommissionDetailType Request, so passing the Delete
        ' request type here fails to compile; the operation name and this pair of types are the
        ' only things that decide what Execute is asked to do.
        Return Me.Execute(Of Messages.AdministrationService.SaveAgencyCommissionDetailType.Request, Messages.AdministrationService.SaveAgencyCommissionDetailType.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Late-bound calls through an Object variable also find this member, since EditorBrowsable
    ''' does nothing to run-time member lookup.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSaveAgencyCommissionDetailType(request As Services.Messages.AdministrationService.SaveAgencyCommissionDetailType.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveAgencyCommissionDetailType
        ' Because no request reaches Execute from here, the asynchronous form never saves a detail
        ' type.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Its return type is the SaveAgencyCommissionDetailType Response, and the Implements clause
    ''' requires that type to match the interface declaration exactly.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSaveAgencyCommissionDetailType(e As System.IAsyncResult) As Messages.AdministrationService.SaveAgencyCommissionDetailType.Response Implements Interfaces.IAdministrationService.EndSaveAgencyCommissionDetailType
        Throw New NotImplementedException()
    End Function

#End Region

#Region " DeleteAgencyCommissionDetailType "

    ''' <summary>
    ''' Sends "DeleteAgencyCommissionDetailType". The proxy does no confirmation or retry, so
    ''' calling it twice results in two Execute calls.
    ''' </summary>
    Public Function DeleteAgencyCommissionDetailType(request As Services.Messages.AdministrationService.DeleteAgencyCommissionDetailType.Request) As Services.Messages.AdministrationService.DeleteAgencyCommissionDetailType.Response Implements IAdministrationService.DeleteAgencyCommissionDetailType
        ' The method neither inspects the Response nor converts failures, so whether the detail
        ' type was removed can be learned only from what Execute returns or from the exception it
        ' raises.
        Return Me.Execute(Of Messages.AdministrationService.DeleteAgencyCommissionDetailType.Request, Messages.AdministrationService.DeleteAgencyCommissionDetailType.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' The asynchronous delete path sends nothing, because the throw runs before any request
    ''' handling.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginDeleteAgencyCommissionDetailType(request As Services.Messages.AdministrationService.DeleteAgencyCommissionDetailType.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginDeleteAgencyCommissionDetailType
        ' A caller that tries this member first and falls back to DeleteAgencyCommissionDetailType
        ' must catch NotImplementedException right at this call, since the failure is immediate.
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndDeleteAgencyCommissionDetailType(e As System.IAsyncResult) As Messages.AdministrationService.DeleteAgencyCommissionDetailType.Response Implements Interfaces.IAdministrationService.EndDeleteAgencyCommissionDetailType
        Throw New NotImplementedException()
    End Function

#End Region

#Region " SaveAgency "

    ''' <summary>
    ''' Sends "SaveAgency".
    ''' </summary>
    Public Function SaveAgency(request As Services.Messages.AdministrationService.SaveAgency.Request) As Services.Messages.AdministrationService.SaveAgency.Response Implements IAdministrationService.SaveAgency
        ' Whether a failed save surfaces as an exception or inside the Response depends on Execute
        ' in ProxyBase; this method adds nothing of its own.
        Return Me.Execute(Of Messages.AdministrationService.SaveAgency.Request, Messages.AdministrationService.SaveAgency.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Calls through the IAdministrationService interface dispatch here exactly as direct calls do;
    ''' the attribute does not remove the member from the interface map.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSaveAgency(request As Services.Messages.AdministrationService.SaveAgency.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveAgency
        ' The callback is never invoked, so any follow-up work a caller puts in it will not run.
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSaveAgency(e As System.IAsyncResult) As Messages.AdministrationService.SaveAgency.Response Implements Interfaces.IAdministrationService.EndSaveAgency
        Throw New NotImplementedException()
    End Function

#End Region

#Region " DeleteAgencyProducer "

    ''' <summary>
    ''' Sends "DeleteAgencyProducer".
    ''' </summary>
    Public Function DeleteAgencyProducer(request As Services.Messages.AdministrationService.DeleteAgencyProducer.Request) As Services.Messages.AdministrationService.DeleteAgencyProducer.Response Implements IAdministrationService.DeleteAgencyProducer
        ' Execute's result goes straight back to the caller; if Execute returns Nothing for this
        ' operation, DeleteAgencyProducer returns Nothing as well, with no substitute object.
        Return Me.Execute(Of Messages.AdministrationService.DeleteAgencyProducer.Request, Messages.AdministrationService.DeleteAgencyProducer.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginDeleteAgencyProducer(request As Services.Messages.AdministrationService.DeleteAgencyProducer.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginDeleteAgencyProducer
        ' A callback written to call EndDeleteAgencyProducer never gets that far, because this
        ' throw comes first.
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndDeleteAgencyProducer(e As System.IAsyncResult) As Messages.AdministrationService.DeleteAgencyProducer.Response Implements Interfaces.IAdministrationService.EndDeleteAgencyProducer
        Throw New NotImplementedException()
    End Function

#End Region

#Region " DeleteAgency "

    ''' <summary>
    ''' Sends "DeleteAgency". The proxy does not call DeleteAgencyProducer first; any ordering
    ''' between the two is left to the caller or the service.
    ''' </summary>
    Public Function DeleteAgency(request As Services.Messages.AdministrationService.DeleteAgency.Request) As Services.Messages.AdministrationService.DeleteAgency.Response Implements IAdministrationService.DeleteAgency
        ' Calling DeleteAgencyProducer and then DeleteAgency makes two separate Execute calls,
        ' first with "DeleteAgencyProducer" and then with "DeleteAgency"; if the second fails,
        ' nothing here undoes the first.
        Return Me.Execute(Of Messages.AdministrationService.DeleteAgency.Request, Messages.AdministrationService.DeleteAgency.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginDeleteAgency(request As Services.Messages.AdministrationService.DeleteAgency.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginDeleteAgency
        ' A caller that tries the asynchronous delete gets the exception before any request is
        ' handled.
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndDeleteAgency(e As System.IAsyncResult) As Messages.AdministrationService.DeleteAgency.Response Implements Interfaces.IAdministrationService.EndDeleteAgency
        Throw New NotImplementedException()
    End Function

#End Region

#Region " RemoveAgencyTransferProducer "

    ''' <summary>
    ''' Sends "RemoveAgencyTransferProducer".
    ''' </summary>
    Public Function RemoveAgencyTransferProducer(request As Services.Messages.AdministrationService.RemoveAgencyTransferProducer.Request) As Services.Messages.AdministrationService.RemoveAgencyTransferProducer.Response Implements IAdministrationService.RemoveAgencyTransferProducer
        ' The name sent starts with "Remove", not "Delete", because it is this method's name;
        ' renaming the method to match the Delete members would change the operation requested.
        Return Me.Execute(Of Messages.AdministrationService.RemoveAgencyTransferProducer.Request, Messages.AdministrationService.RemoveAgencyTransferProducer.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginRemoveAgencyTransferProducer(request As Services.Messages.AdministrationService.RemoveAgencyTransferProducer.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginRemoveAgencyTransferProducer
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The End member must keep its IAsyncResult parameter even though it is unused; without it the
    ''' signature no longer matches EndRemoveAgencyTransferProducer in the interface.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndRemoveAgencyTransferProducer(e As System.IAsyncResult) As Messages.AdministrationService.RemoveAgencyTransferProducer.Response Implements Interfaces.IAdministrationService.EndRemoveAgencyTransferProducer
        Throw New NotImplementedException()
    End Function

#End Region

#Region " LoadMobileHomeParkFor "

    ''' <summary>
    ''' Sends "LoadMobileHomeParkFor". The trailing "For" is part of the operation name.
    ''' </summary>
    Public Function LoadMobileHomeParkFor(request As Services.Messages.AdministrationService.LoadMobileHomeParkFor.Request) As Services.Messages.AdministrationService.LoadMobileHomeParkFor.Response Implements IAdministrationService.LoadMobileHomeParkFor
        ' The message types come from the LoadMobileHomeParkFor namespace, which matches the
        ' method name exactly, so a call with request r becomes Execute(r,
        ' "LoadMobileHomeParkFor") with types and name in agreement.
        Return Me.Execute(Of Messages.AdministrationService.LoadMobileHomeParkFor.Request, Messages.AdministrationService.LoadMobileHomeParkFor.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadMobileHomeParkFor(request As Services.Messages.AdministrationService.LoadMobileHomeParkFor.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadMobileHomeParkFor
        ' Nothing is loaded on this path; only the synchronous member above reaches Execute for
        ' this operation.
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadMobileHomeParkFor(e As System.IAsyncResult) As Messages.AdministrationService.LoadMobileHomeParkFor.Response Implements Interfaces.IAdministrationService.EndLoadMobileHomeParkFor
        Throw New NotImplementedException()
    End Function

#End Region

#Region " LoadAdminMHPark "

    ''' <summary>
    ''' Sends "LoadAdminMHPark". It is distinct from LookupAdminMHPark and LoadMobileHomeParkFor,
    ''' which have their own message types.
    ''' </summary>
    Public Function LoadAdminMHPark(request As Services.Messages.AdministrationService.LoadAdminMHPark.Request) As Services.Messages.AdministrationService.LoadAdminMHPark.Response Implements IAdministrationService.LoadAdminMHPark
        ' To Execute, this call differs from LookupAdminMHPark only in the name string and the two
        ' type arguments; both methods pass a request object and a string to the same inherited
        ' member.
        Return Me.Execute(Of Messages.AdministrationService.LoadAdminMHPark.Request, Messages.AdministrationService.LoadAdminMHPark.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Begin takes the LoadAdminMHPark Request, but the request, callback and state object are
    ''' accepted only to match the interface signature and are discarded by the throw.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadAdminMHPark(request As Services.Messages.AdministrationService.LoadAdminMHPark.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAdminMHPark
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadAdminMHPark(e As System.IAsyncResult) As Messages.AdministrationService.LoadAdminMHPark.Response Implements Interfaces.IAdministrationService.EndLoadAdminMHPark
        Throw New NotImplementedException()
    End Function

#End Region

#Region " LookupAdminMHPark "

    ''' <summary>
    ''' Sends "LookupAdminMHPark".
    ''' </summary>
    Public Function LookupAdminMHPark(request As Services.Messages.AdministrationService.LookupAdminMHPark.Request) As Services.Messages.AdministrationService.LookupAdminMHPark.Response Implements IAdministrationService.LookupAdminMHPark
        ' With a request r the call becomes Execute(r, "LookupAdminMHPark"), and the result type
        ' is the LookupAdminMHPark Response rather than the LoadAdminMHPark one, so the compiler
        ' will not let callers swap the two results.
        Return Me.Execute(Of Messages.AdministrationService.LookupAdminMHPark.Request, Messages.AdministrationService.LookupAdminMHPark.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLookupAdminMHPark(request As Services.Messages.AdministrationService.LookupAdminMHPark.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLookupAdminMHPark
        ' No Execute call happens before the throw, so no lookup request is sent.
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLookupAdminMHPark(e As System.IAsyncResult) As Messages.AdministrationService.LookupAdminMHPark.Response Implements Interfaces.IAdministrationService.EndLookupAdminMHPark
        Throw New NotImplementedException()
    End Function

#End Region

#Region " SaveAdminMHPark "

    ''' <summary>
    ''' Sends "SaveAdminMHPark".
    ''' </summary>
    Public Function SaveAdminMHPark(request As Services.Messages.AdministrationService.SaveAdminMHPark.Request) As Services.Messages.AdministrationService.SaveAdminMHPark.Response Implements IAdministrationService.SaveAdminMHPark
        ' Saving a park and then loading it through LoadAdminMHPark are two unrelated Execute
        ' calls; this method returns only the save operation's Response and reloads nothing.
        Return Me.Execute(Of Messages.AdministrationService.SaveAdminMHPark.Request, Messages.AdministrationService.SaveAdminMHPark.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSaveAdminMHPark(request As Services.Messages.AdministrationService.SaveAdminMHPark.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveAdminMHPark
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSaveAdminMHPark(e As System.IAsyncResult) As Messages.AdministrationService.SaveAdminMHPark.Response Implements Interfaces.IAdministrationService.EndSaveAdminMHPark
        Throw New NotImplementedException()
    End Function

#End Region

#Region " LoadAgencyPrinterTypes "

    ''' <summary>
    ''' Sends "LoadAgencyPrinterTypes".
    ''' </summary>
    Public Function LoadAgencyPrinterTypes(request As Services.Messages.AdministrationService.LoadAgencyPrinterTypes.Request) As Services.Messages.AdministrationService.LoadAgencyPrinterTypes.Response Implements IAdministrationService.LoadAgencyPrinterTypes
        ' Execute is generic, so the Request and Response types are fixed at compile time for this
        ' call and the returned value needs no cast to match the function's return type.
        Return Me.Execute(Of Messages.AdministrationService.LoadAgencyPrinterTypes.Request, Messages.AdministrationService.LoadAgencyPrinterTypes.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadAgencyPrinterTypes(request As Services.Messages.AdministrationService.LoadAgencyPrinterTypes.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAgencyPrinterTypes
        ' The throw does not depend on any argument, so every call ends with the same exception
        ' type whatever values are passed.
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadAgencyPrinterTypes(e As System.IAsyncResult) As Messages.AdministrationService.LoadAgencyPrinterTypes.Response Implements Interfaces.IAdministrationService.EndLoadAgencyPrinterTypes
        Throw New NotImplementedException()
    End Function

#End Region

#Region " SaveAgencyQueues "

    ''' <summary>
    ''' Sends "SaveAgencyQueues". The whole request is forwarded in one Execute call, so the proxy
    ''' never splits a set of queues across several calls.
    ''' </summary>
    Public Function SaveAgencyQueues(request As Services.Messages.AdministrationService.SaveAgencyQueues.Request) As Services.Messages.AdministrationService.SaveAgencyQueues.Response Implements IAdministrationService.SaveAgencyQueues
        ' The request and the reflected name are both evaluated before Execute starts, and any
        ' exception Execute raises leaves SaveAgencyQueues unchanged.
        Return Me.Execute(Of Messages.AdministrationService.SaveAgencyQueues.Request, Messages.AdministrationService.SaveAgencyQueues.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSaveAgencyQueues(request As Services.Messages.AdministrationService.SaveAgencyQueues.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveAgencyQueues
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Keep this End member's return type in step with the SaveAgencyQueues Response; changing one
    ''' without the other breaks an Implements clause.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSaveAgencyQueues(e As System.IAsyncResult) As Messages.AdministrationService.SaveAgencyQueues.Response Implements Interfaces.IAdministrationService.EndSaveAgencyQueues
        Throw New NotImplementedException()
    End Function

#End Region

#Region " LoadSoldToAgencyList "

    ''' <summary>
    ''' Sends "LoadSoldToAgencyList".
    ''' </summary>
    Public Function LoadSoldToAgencyList(request As Services.Messages.AdministrationService.LoadSoldToAgencyList.Request) As Services.Messages.AdministrationService.LoadSoldToAgencyList.Response Implements IAdministrationService.LoadSoldToAgencyList
        ' The List suffix is part of the method name and so of the string sent, and the
        ' LoadSoldToAgencyList Response comes back without changes.
        Return Me.Execute(Of Messages.AdministrationService.LoadSoldToAgencyList.Request, Messages.AdministrationService.LoadSoldToAgencyList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadSoldToAgencyList(request As Services.Messages.AdministrationService.LoadSoldToAgencyList.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadSoldToAgencyList
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadSoldToAgencyList(e As System.IAsyncResult) As Messages.AdministrationService.LoadSoldToAgencyList.Response Implements Interfaces.IAdministrationService.EndLoadSoldToAgencyList
        Throw New NotImplementedException()
    End Function

#End Region

#Region " LoadBillingPayPlanAgencyLinks "

    ''' <summary>
    ''' Sends "LoadBillingPayPlanAgencyLinks". Its message namespace starts with "Billing", unlike
    ''' the other pay plan link operations here, so keep the type arguments matched to this one.
    ''' </summary>
    Public Function LoadBillingPayPlanAgencyLinks(request As Services.Messages.AdministrationService.LoadBillingPayPlanAgencyLinks.Request) As Services.Messages.AdministrationService.LoadBillingPayPlanAgencyLinks.Response Implements IAdministrationService.LoadBillingPayPlanAgencyLinks
        ' With a request r this becomes Execute(r, "LoadBillingPayPlanAgencyLinks"); dropping the
        ' Billing prefix from the method name alone would send a different operation name even
        ' though the types stay the same.
        Return Me.Execute(Of Messages.AdministrationService.LoadBillingPayPlanAgencyLinks.Request, Messages.AdministrationService.LoadBillingPayPlanAgencyLinks.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' The Begin request type also carries the Billing prefix; using another pay plan operation's
    ''' Request type here would not match the interface declaration.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadBillingPayPlanAgencyLinks(request As Services.Messages.AdministrationService.LoadBillingPayPlanAgencyLinks.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadBillingPayPlanAgencyLinks
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadBillingPayPlanAgencyLinks(e As System.IAsyncResult) As Messages.AdministrationService.LoadBillingPayPlanAgencyLinks.Response Implements Interfaces.IAdministrationService.EndLoadBillingPayPlanAgencyLinks
        Throw New NotImplementedException()
    End Function

#End Region

#Region " DeleteAgencyPayPlanLink "

    ''' <summary>
    ''' Sends "DeleteAgencyPayPlanLink".
    ''' </summary>
    Public Function DeleteAgencyPayPlanLink(request As Services.Messages.AdministrationService.DeleteAgencyPayPlanLink.Request) As Services.Messages.AdministrationService.DeleteAgencyPayPlanLink.Response Implements IAdministrationService.DeleteAgencyPayPlanLink
        ' Deleting a link here and adding one through AddAgencyPayPlanLink are separate Execute
        ' calls; the proxy never combines a delete and an add into one request.
        Return Me.Execute(Of Messages.AdministrationService.DeleteAgencyPayPlanLink.Request, Messages.AdministrationService.DeleteAgencyPayPlanLink.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginDeleteAgencyPayPlanLink(request As Services.Messages.AdministrationService.DeleteAgencyPayPlanLink.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginDeleteAgencyPayPlanLink
        ' The asynchronous delete path removes no link, since no request reaches Execute from
        ' here.
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndDeleteAgencyPayPlanLink(e As System.IAsyncResult) As Messages.AdministrationService.DeleteAgencyPayPlanLink.Response Implements Interfaces.IAdministrationService.EndDeleteAgencyPayPlanLink
        Throw New NotImplementedException()
    End Function

#End Region

#Region " LoadAvailableAgencyPayPlans "

    ''' <summary>
    ''' Sends "LoadAvailableAgencyPayPlans".
    ''' </summary>
    Public Function LoadAvailableAgencyPayPlans(request As Services.Messages.AdministrationService.LoadAvailableAgencyPayPlans.Request) As Services.Messages.AdministrationService.LoadAvailableAgencyPayPlans.Response Implements IAdministrationService.LoadAvailableAgencyPayPlans
        ' The available plans come back only as this Response; the proxy does not filter them
        ' against the links loaded by LoadBillingPayPlanAgencyLinks.
        Return Me.Execute(Of Messages.AdministrationService.LoadAvailableAgencyPayPlans.Request, Messages.AdministrationService.LoadAvailableAgencyPayPlans.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadAvailableAgencyPayPlans(request As Services.Messages.AdministrationService.LoadAvailableAgencyPayPlans.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAvailableAgencyPayPlans
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' This is the last Begin/End pair in the file; the AddAgencyPayPlanLink region below holds
    ''' only the synchronous member.
    ''' </summary>
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadAvailableAgencyPayPlans(e As System.IAsyncResult) As Messages.AdministrationService.LoadAvailableAgencyPayPlans.Response Implements Interfaces.IAdministrationService.EndLoadAvailableAgencyPayPlans
        Throw New NotImplementedException()
    End Function

#End Region

#Region " AddAgencyPayPlanLink "

    ''' <summary>
    ''' Sends "AddAgencyPayPlanLink". Like the other synchronous members it depends only on the
    ''' method name and the two message types, so it follows the same renaming rule.
    ''' </summary>
    Public Function AddAgencyPayPlanLink(request As Services.Messages.AdministrationService.AddAgencyPayPlanLink.Request) As Services.Messages.AdministrationService.AddAgencyPayPlanLink.Response Implements IAdministrationService.AddAgencyPayPlanLink
        ' Same pass-through as the rest: the request goes in unchanged and the Response comes back
        ' unchanged.
        Return Me.Execute(Of Messages.AdministrationService.AddAgencyPayPlanLink.Request, Messages.AdministrationService.AddAgencyPayPlanLink.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

End Class
End Namespace
