' Makes each administration-service operation in this class callable by passing the request and
' the calling method's own name to the inherited generic Execute, then returning Execute's typed
' response as is. Each synchronous method is a single line of this forwarding, and the message
' types in its two type arguments fix which request and response classes travel together. The
' Begin/End members are there because IAdministrationService declares the asynchronous pattern.
' Each of them is hidden from the editor and throws NotImplementedException, so results are
' reached only through the synchronous methods. No fields or state are declared here, so the
' methods share only the inherited Execute and the rule that the reflected method name identifies
' the operation.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Messages.AdministrationService.DeleteBillMethodVersion
Imports Diamond.Common.Services.Messages.AdministrationService.LoadAvailableBillTos
Imports Diamond.Common.Services.Messages.AdministrationService.DeleteBillToVersion
Imports Diamond.Common.Services.Messages.AdministrationService.LoadBillingPayPlansForCompany
Imports Diamond.Common.Services.Messages.AdministrationService.DeletePayPlanFromCSL
Imports Diamond.Common.Services.Messages.AdministrationService.SavePayPlanToCSL
Imports Diamond.Common.Services.Messages.AdministrationService.LoadHideForUserCategory
Imports Diamond.Common.Services.Messages.AdministrationService.ViewAgenciesLinkedToPayPlan
Imports Diamond.Common.Services.Messages.AdministrationService.LoadCancellationExtensionPolicies
Imports Diamond.Common.Services.Messages.AdministrationService.ProcessCancellationExtensionPolicies
Imports Diamond.Common.Services.Messages.AdministrationService.LoadBankAccount
Imports Diamond.Common.Services.Messages.AdministrationService.LoadComBankAccount
Imports Diamond.Common.Services.Messages.AdministrationService.SaveBankAccount
Imports Diamond.Common.Services.Messages.AdministrationService.LoadEditBankAccount
Imports Diamond.Common.Services.Messages.AdministrationService.LoadBankAccountUse
Imports Diamond.Common.Services.Messages.AdministrationService.LoadAllCompanyStateLob
Imports Diamond.Common.Services.Messages.AdministrationService.LoadAllBankAccountCompanyLnk
Imports Diamond.Common.Services.Messages.AdministrationService.LoadBankAccountCompanyLnk
Imports Diamond.Common.Services.Messages.AdministrationService.LoadCompaniesOnAccount
Imports Diamond.Common.Services.Messages.AdministrationService.LoadCompanyBankAccounts
Imports Diamond.Common.Services.Messages.AdministrationService.LoadBankAccountCompanyLnkUse
Imports Diamond.Common.Services.Messages.AdministrationService.LoadAllBankAccountLockboxAddressLnk
Imports Diamond.Common.Services.Messages.AdministrationService.LoadBankAccountLockboxAddressLnk
Imports Diamond.Common.Services.Messages.AdministrationService.SaveBankAccountCompanyLnk
Imports Diamond.Common.Services.Messages.AdministrationService
Imports System.ServiceModel
Imports Diamond.Common.Services.Interfaces

Namespace Global.Diamond.Common.Services.Proxies

Partial Public Class AdministrationServiceProxy
    Inherits ProxyBase
    Implements IAdministrationService


#Region "Write/save functions"

    ''' <summary>
    ''' End half of the asynchronous pattern for SaveBillingPayPlan, declared so the class satisfies
    ''' IAdministrationService; EditorBrowsableState.Never keeps it out of IntelliSense listings,
    ''' steering callers away from it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndSaveBillingPayPlan(ByVal e As System.IAsyncResult) As SaveBillingPayPlan.Response Implements IAdministrationService.EndSaveBillingPayPlan
        ' Raises NotImplementedException on every call, whatever IAsyncResult is passed, so no
        ' SaveBillingPayPlan response can be obtained through this member.
        Throw New NotImplementedException()
    End Function


#End Region

#Region "Delete functions"

    ''' <summary>
    ''' The request is handed on exactly as given, with no validation or null check in this method,
    ''' and whatever Execute returns is returned with no further processing.
    ''' </summary>
    Public Function DeleteBillMethodVersion(ByVal request As DeleteBillMethodVersion.Request) As DeleteBillMethodVersion.Response Implements IAdministrationService.DeleteBillMethodVersion
        ' GetCurrentMethod.Name evaluates at run time to "DeleteBillMethodVersion", which Execute
        ' receives as the operation name next to the request; the two type arguments must name
        ' this operation's Request and Response classes because Execute's generic result is this
        ' method's return value.
        Return Execute(Of DeleteBillMethodVersion.Request, DeleteBillMethodVersion.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Begin half of the interface's asynchronous pattern, hidden from the editor like every
    ''' Begin/End member in this class.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginDeleteBillMethodVersion(ByVal request As DeleteBillMethodVersion.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IAdministrationService.BeginDeleteBillMethodVersion
        ' Throws before doing anything else, so the callback and the state object passed in are
        ' neither invoked nor stored.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndDeleteBillMethodVersion(ByVal e As System.IAsyncResult) As DeleteBillMethodVersion.Response Implements IAdministrationService.EndDeleteBillMethodVersion
        ' Always throws, so DeleteBillMethodVersion results come only from the synchronous method
        ' above.
        Throw New NotImplementedException()
    End Function


    ''' <summary>
    ''' Same one-line forwarding; the reflected name here is "LoadAvailableBillTos", and region
    ''' placement has no effect on how the call is routed.
    ''' </summary>
    Public Function LoadAvailableBillTos(ByVal request As LoadAvailableBillTos.Request) As LoadAvailableBillTos.Response Implements IAdministrationService.LoadAvailableBillTos
        ' The reflection lookup runs on each call; renaming this method would change the operation
        ' string Execute receives, so a rename needs a matching change wherever that string is
        ' resolved.
        Return Execute(Of LoadAvailableBillTos.Request, LoadAvailableBillTos.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAvailableBillTos(ByVal request As LoadAvailableBillTos.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IAdministrationService.BeginLoadAvailableBillTos
        ' Throws unconditionally; the IAsyncResult an End call would need is never produced.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAvailableBillTos(ByVal e As System.IAsyncResult) As LoadAvailableBillTos.Response Implements IAdministrationService.EndLoadAvailableBillTos
        ' Any call ends in NotImplementedException, so LoadAvailableBillTos has to be called
        ' synchronously.
        Throw New NotImplementedException()
    End Function


    ''' <summary>
    ''' Forwards a DeleteBillToVersion request under the operation name "DeleteBillToVersion"; the
    ''' response type is fixed by the second type argument, not by anything in the request.
    ''' </summary>
    Public Function DeleteBillToVersion(ByVal request As DeleteBillToVersion.Request) As DeleteBillToVersion.Response Implements IAdministrationService.DeleteBillToVersion
        ' Swapping the type arguments with another operation's classes would still compile only if
        ' the Request parameter type matched, so the pairing is checked mainly by the compiler
        ' against the parameter.
        Return Execute(Of DeleteBillToVersion.Request, DeleteBillToVersion.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginDeleteBillToVersion(ByVal request As DeleteBillToVersion.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IAdministrationService.BeginDeleteBillToVersion
        ' Throws; nothing asynchronous is started, so no callback fires for DeleteBillToVersion.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndDeleteBillToVersion(ByVal e As System.IAsyncResult) As DeleteBillToVersion.Response Implements IAdministrationService.EndDeleteBillToVersion
        ' Always throws NotImplementedException.
        Throw New NotImplementedException()
    End Function

#End Region

#Region "Load functions"

    ''' <summary>
    ''' Forwards under the name "LoadBillingPayPlansForCompany"; the request is passed by value as a
    ''' reference, so Execute sees the caller's own object rather than a snapshot.
    ''' </summary>
    Public Function LoadBillingPayPlansForCompany(ByVal request As LoadBillingPayPlansForCompany.Request) As LoadBillingPayPlansForCompany.Response Implements IAdministrationService.LoadBillingPayPlansForCompany
        Return Execute(Of LoadBillingPayPlansForCompany.Request, LoadBillingPayPlansForCompany.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadBillingPayPlansForCompany(ByVal request As LoadBillingPayPlansForCompany.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IAdministrationService.BeginLoadBillingPayPlansForCompany
        ' Throws on every call, ignoring all three arguments.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadBillingPayPlansForCompany(ByVal e As System.IAsyncResult) As LoadBillingPayPlansForCompany.Response Implements IAdministrationService.EndLoadBillingPayPlansForCompany
        ' Always throws; results for this load exist only through the synchronous call.
        Throw New NotImplementedException()
    End Function


#End Region

#Region "Manage CSL functions"
    ''' <summary>
    ''' Forwards under the name "DeletePayPlanFromCSL", taken from this method's own identifier
    ''' rather than from a literal.
    ''' </summary>
    Public Function DeletePayPlanFromCSL(ByVal request As DeletePayPlanFromCSL.Request) As DeletePayPlanFromCSL.Response Implements IAdministrationService.DeletePayPlanFromCSL
        ' Execute's return value goes straight to the caller, so any error reporting carried in
        ' the response is left for the caller to inspect.
        Return Execute(Of DeletePayPlanFromCSL.Request, DeletePayPlanFromCSL.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginDeletePayPlanFromCSL(ByVal request As DeletePayPlanFromCSL.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IAdministrationService.BeginDeletePayPlanFromCSL
        ' Throws at once; the callback is never scheduled.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndDeletePayPlanFromCSL(ByVal e As System.IAsyncResult) As DeletePayPlanFromCSL.Response Implements IAdministrationService.EndDeletePayPlanFromCSL
        ' Always throws NotImplementedException.
        Throw New NotImplementedException()
    End Function


    ''' <summary>
    ''' Forwards under the name "SavePayPlanToCSL"; like the delete above, it takes a single request
    ''' object and adds nothing to it before the call.
    ''' </summary>
    Public Function SavePayPlanToCSL(ByVal request As SavePayPlanToCSL.Request) As SavePayPlanToCSL.Response Implements IAdministrationService.SavePayPlanToCSL
        Return Execute(Of SavePayPlanToCSL.Request, SavePayPlanToCSL.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginSavePayPlanToCSL(ByVal request As SavePayPlanToCSL.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IAdministrationService.BeginSavePayPlanToCSL
        ' Throws on any call, so the save cannot be started asynchronously through this proxy.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndSavePayPlanToCSL(ByVal e As System.IAsyncResult) As SavePayPlanToCSL.Response Implements IAdministrationService.EndSavePayPlanToCSL
        ' Always throws.
        Throw New NotImplementedException()
    End Function


    ''' <summary>
    ''' Forwards under the name "LoadHideForUserCategory", with its own Request/Response pair as the
    ''' type arguments.
    ''' </summary>
    Public Function LoadHideForUserCategory(ByVal request As LoadHideForUserCategory.Request) As LoadHideForUserCategory.Response Implements IAdministrationService.LoadHideForUserCategory
        Return Execute(Of LoadHideForUserCategory.Request, LoadHideForUserCategory.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadHideForUserCategory(ByVal request As LoadHideForUserCategory.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IAdministrationService.BeginLoadHideForUserCategory
        ' Throws without reading the request.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadHideForUserCategory(ByVal e As System.IAsyncResult) As LoadHideForUserCategory.Response Implements IAdministrationService.EndLoadHideForUserCategory
        ' Always throws NotImplementedException.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Forwards under the name "ViewAgenciesLinkedToPayPlan"; the method's name is the operation
    ''' name, even though it begins with View rather than Load.
    ''' </summary>
    Public Function ViewAgenciesLinkedToPayPlan(ByVal request As ViewAgenciesLinkedToPayPlan.Request) As ViewAgenciesLinkedToPayPlan.Response Implements IAdministrationService.ViewAgenciesLinkedToPayPlan
        Return Execute(Of ViewAgenciesLinkedToPayPlan.Request, ViewAgenciesLinkedToPayPlan.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Visual Basic allows implicit line continuation after an attribute, so this form without the
    ''' trailing underscore attaches the attribute exactly as the underscore form above does.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginViewAgenciesLinkedToPayPlan(ByVal request As ViewAgenciesLinkedToPayPlan.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IAdministrationService.BeginViewAgenciesLinkedToPayPlan
        ' Throws on every call.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndViewAgenciesLinkedToPayPlan(ByVal e As System.IAsyncResult) As ViewAgenciesLinkedToPayPlan.Response Implements IAdministrationService.EndViewAgenciesLinkedToPayPlan
        ' Always throws; the synchronous method is the only working path for this operation.
        Throw New NotImplementedException()
    End Function

#End Region

#Region "Manage Cancellation Extension Policies"

    ''' <summary>
    ''' Forwards under the name "LoadCancellationExtensionPolicies"; the request goes through
    ''' unchanged.
    ''' </summary>
    Public Function LoadCancellationExtensionPolicies(ByVal request As LoadCancellationExtensionPolicies.Request) As LoadCancellationExtensionPolicies.Response Implements IAdministrationService.LoadCancellationExtensionPolicies
        Return Execute(Of LoadCancellationExtensionPolicies.Request, LoadCancellationExtensionPolicies.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadCancellationExtensionPolicies(ByVal request As LoadCancellationExtensionPolicies.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IAdministrationService.BeginLoadCancellationExtensionPolicies
        ' Throws at once, ignoring request, callback and state.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadCancellationExtensionPolicies(ByVal e As System.IAsyncResult) As LoadCancellationExtensionPolicies.Response Implements IAdministrationService.EndLoadCancellationExtensionPolicies
        ' Always throws NotImplementedException.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The parameter has no ByVal keyword, which in Visual Basic still means ByVal, so it behaves
    ''' the same as the explicitly marked parameters elsewhere; the reflected operation name is
    ''' "ProcessCancellationExtensionPolicies".
    ''' </summary>
    Public Function ProcessCancellationExtensionPolicies(request As ProcessCancellationExtensionPolicies.Request) As ProcessCancellationExtensionPolicies.Response Implements IAdministrationService.ProcessCancellationExtensionPolicies
        Return Execute(Of ProcessCancellationExtensionPolicies.Request, ProcessCancellationExtensionPolicies.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' AsyncCallback and IAsyncResult here are the same System types written out in full above; the
    ''' unqualified NotImplementedException already depends on System being in scope.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginProcessCancellationExtensionPolicies(request As ProcessCancellationExtensionPolicies.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginProcessCancellationExtensionPolicies
        ' Throws on every call.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndProcessCancellationExtensionPolicies(e As IAsyncResult) As ProcessCancellationExtensionPolicies.Response Implements IAdministrationService.EndProcessCancellationExtensionPolicies
        ' Always throws.
        Throw New NotImplementedException()
    End Function


#End Region


#Region "Bank Account"

    ''' <summary>
    ''' Forwards under the name "LoadBankAccount"; the Request and Response types are nested under
    ''' the LoadBankAccount message namespace imported at the top.
    ''' </summary>
    Public Function LoadBankAccount(request As LoadBankAccount.Request) As LoadBankAccount.Response Implements IAdministrationService.LoadBankAccount
        Return Execute(Of LoadBankAccount.Request, LoadBankAccount.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadBankAccount(request As LoadBankAccount.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadBankAccount
        ' Throws without starting any work.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadBankAccount(e As IAsyncResult) As LoadBankAccount.Response Implements IAdministrationService.EndLoadBankAccount
        ' Always throws NotImplementedException.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Forwards under the name "LoadComBankAccount", a separate operation from LoadBankAccount with
    ''' its own message types.
    ''' </summary>
    Public Function LoadComBankAccount(request As LoadComBankAccount.Request) As LoadComBankAccount.Response Implements IAdministrationService.LoadComBankAccount
        Return Execute(Of LoadComBankAccount.Request, LoadComBankAccount.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadComBankAccount(request As LoadComBankAccount.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadComBankAccount
        ' Throws on every call.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadComBankAccount(e As IAsyncResult) As LoadComBankAccount.Response Implements IAdministrationService.EndLoadComBankAccount
        ' Always throws.
        Throw New NotImplementedException()
    End Function


#End Region

#Region "Save Bank Account"

    ''' <summary>
    ''' Forwards under the name "SaveBankAccount"; this method does not inspect or change the
    ''' request, so whatever the caller fills in is what Execute receives.
    ''' </summary>
    Public Function SaveBankAccount(ByVal request As SaveBankAccount.Request) As SaveBankAccount.Response Implements IAdministrationService.SaveBankAccount
        Return Execute(Of SaveBankAccount.Request, SaveBankAccount.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSaveBankAccount(ByVal request As SaveBankAccount.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IAdministrationService.BeginSaveBankAccount
        ' Throws immediately.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSaveBankAccount(ByVal e As System.IAsyncResult) As SaveBankAccount.Response Implements IAdministrationService.EndSaveBankAccount
        ' Always throws; the save result is available only synchronously.
        Throw New NotImplementedException()
    End Function

#End Region

#Region "Edit Bank Account"

    ''' <summary>
    ''' Forwards under the name "LoadEditBankAccount".
    ''' </summary>
    Public Function LoadEditBankAccount(ByVal request As LoadEditBankAccount.Request) As LoadEditBankAccount.Response Implements IAdministrationService.LoadEditBankAccount
        Return Execute(Of LoadEditBankAccount.Request, LoadEditBankAccount.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadEditBankAccount(ByVal request As LoadEditBankAccount.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IAdministrationService.BeginLoadEditBankAccount
        ' Throws on every call.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadEditBankAccount(ByVal e As System.IAsyncResult) As LoadEditBankAccount.Response Implements IAdministrationService.EndLoadEditBankAccount
        ' Always throws NotImplementedException.
        Throw New NotImplementedException()
    End Function

#End Region

#Region "Bank Account Use"

    ''' <summary>
    ''' Forwards under the name "LoadBankAccountUse".
    ''' </summary>
    Public Function LoadBankAccountUse(ByVal request As LoadBankAccountUse.Request) As LoadBankAccountUse.Response Implements IAdministrationService.LoadBankAccountUse
        Return Execute(Of LoadBankAccountUse.Request, LoadBankAccountUse.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadBankAccountUse(ByVal request As LoadBankAccountUse.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IAdministrationService.BeginLoadBankAccountUse
        ' Throws without using its arguments.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadBankAccountUse(ByVal e As System.IAsyncResult) As LoadBankAccountUse.Response Implements IAdministrationService.EndLoadBankAccountUse
        ' Always throws.
        Throw New NotImplementedException()
    End Function

#End Region

#Region "COMPANY STATE LOB (TAB 'STATES')"

    ''' <summary>
    ''' Forwards under the name "LoadAllCompanyStateLob".
    ''' </summary>
    Public Function LoadAllCompanyStateLob(ByVal request As LoadAllCompanyStateLob.Request) As LoadAllCompanyStateLob.Response Implements IAdministrationService.LoadAllCompanyStateLob
        Return Execute(Of LoadAllCompanyStateLob.Request, LoadAllCompanyStateLob.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadAllCompanyStateLob(ByVal request As LoadAllCompanyStateLob.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IAdministrationService.BeginLoadAllCompanyStateLob
        ' Throws on every call.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadAllCompanyStateLob(ByVal e As System.IAsyncResult) As LoadAllCompanyStateLob.Response Implements IAdministrationService.EndLoadAllCompanyStateLob
        ' Always throws NotImplementedException.
        Throw New NotImplementedException()
    End Function

#End Region

#Region "BANK ACCOUNT COMPANY LNK"

#Region "Load Bank Account Company Lnk"

    ''' <summary>
    ''' Forwards under the name "LoadAllBankAccountCompanyLnk", distinct from the singular
    ''' LoadBankAccountCompanyLnk below because the reflected names differ.
    ''' </summary>
    Public Function LoadAllBankAccountCompanyLnk(ByVal request As LoadAllBankAccountCompanyLnk.Request) As LoadAllBankAccountCompanyLnk.Response Implements IAdministrationService.LoadAllBankAccountCompanyLnk
        Return Execute(Of LoadAllBankAccountCompanyLnk.Request, LoadAllBankAccountCompanyLnk.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadAllBankAccountCompanyLnk(ByVal request As LoadAllBankAccountCompanyLnk.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IAdministrationService.BeginLoadAllBankAccountCompanyLnk
        ' Throws immediately.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadAllBankAccountCompanyLnk(ByVal e As System.IAsyncResult) As LoadAllBankAccountCompanyLnk.Response Implements IAdministrationService.EndLoadAllBankAccountCompanyLnk
        ' Always throws.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Forwards under the name "LoadBankAccountCompanyLnk".
    ''' </summary>
    Public Function LoadBankAccountCompanyLnk(request As LoadBankAccountCompanyLnk.Request) As LoadBankAccountCompanyLnk.Response Implements IAdministrationService.LoadBankAccountCompanyLnk
        Return Execute(Of LoadBankAccountCompanyLnk.Request, LoadBankAccountCompanyLnk.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadBankAccountCompanyLnk(request As LoadBankAccountCompanyLnk.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadBankAccountCompanyLnk
        ' Throws on every call.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadBankAccountCompanyLnk(e As IAsyncResult) As LoadBankAccountCompanyLnk.Response Implements IAdministrationService.EndLoadBankAccountCompanyLnk
        ' Always throws NotImplementedException.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Forwards under the name "LoadCompaniesOnAccount".
    ''' </summary>
    Public Function LoadCompaniesOnAccount(request As LoadCompaniesOnAccount.Request) As LoadCompaniesOnAccount.Response Implements IAdministrationService.LoadCompaniesOnAccount
        Return Execute(Of LoadCompaniesOnAccount.Request, LoadCompaniesOnAccount.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadCompaniesOnAccount(request As LoadCompaniesOnAccount.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadCompaniesOnAccount
        ' Throws without starting any work.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadCompaniesOnAccount(e As IAsyncResult) As LoadCompaniesOnAccount.Response Implements IAdministrationService.EndLoadCompaniesOnAccount
        ' Always throws.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Forwards under the name "LoadCompanyBankAccounts".
    ''' </summary>
    Public Function LoadCompanyBankAccounts(request As LoadCompanyBankAccounts.Request) As LoadCompanyBankAccounts.Response Implements IAdministrationService.LoadCompanyBankAccounts
        Return Execute(Of LoadCompanyBankAccounts.Request, LoadCompanyBankAccounts.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadCompanyBankAccounts(request As LoadCompanyBankAccounts.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadCompanyBankAccounts
        ' Throws on every call.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadCompanyBankAccounts(e As IAsyncResult) As LoadCompanyBankAccounts.Response Implements IAdministrationService.EndLoadCompanyBankAccounts
        ' Always throws NotImplementedException.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Forwards under the name "LoadBankAccountCompanyLnkUse".
    ''' </summary>
    Public Function LoadBankAccountCompanyLnkUse(ByVal request As LoadBankAccountCompanyLnkUse.Request) As LoadBankAccountCompanyLnkUse.Response Implements IAdministrationService.LoadBankAccountCompanyLnkUse
        Return Execute(Of LoadBankAccountCompanyLnkUse.Request, LoadBankAccountCompanyLnkUse.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadBankAccountCompanyLnkUse(ByVal request As LoadBankAccountCompanyLnkUse.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IAdministrationService.BeginLoadBankAccountCompanyLnkUse
        ' Throws immediately.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadBankAccountCompanyLnkUse(ByVal e As System.IAsyncResult) As LoadBankAccountCompanyLnkUse.Response Implements IAdministrationService.EndLoadBankAccountCompanyLnkUse
        ' Always throws.
        Throw New NotImplementedException()
    End Function

#End Region

#Region "Load Bank Account Lockbox Address Lnk"

    ''' <summary>
    ''' Forwards under the name "LoadAllBankAccountLockboxAddressLnk"; like the other All-prefixed
    ''' loads, it differs from its singular counterpart only by name and message types.
    ''' </summary>
    Public Function LoadAllBankAccountLockboxAddressLnk(ByVal request As LoadAllBankAccountLockboxAddressLnk.Request) As LoadAllBankAccountLockboxAddressLnk.Response Implements IAdministrationService.LoadAllBankAccountLockboxAddressLnk
        Return Execute(Of LoadAllBankAccountLockboxAddressLnk.Request, LoadAllBankAccountLockboxAddressLnk.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadAllBankAccountLockboxAddressLnk(ByVal request As LoadAllBankAccountLockboxAddressLnk.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IAdministrationService.BeginLoadAllBankAccountLockboxAddressLnk
        ' Throws on every call.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadAllBankAccountLockboxAddressLnk(ByVal e As System.IAsyncResult) As LoadAllBankAccountLockboxAddressLnk.Response Implements IAdministrationService.EndLoadAllBankAccountLockboxAddressLnk
        ' Always throws NotImplementedException.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Forwards under the name "LoadBankAccountLockboxAddressLnk".
    ''' </summary>
    Public Function LoadBankAccountLockboxAddressLnk(request As LoadBankAccountLockboxAddressLnk.Request) As LoadBankAccountLockboxAddressLnk.Response Implements IAdministrationService.LoadBankAccountLockboxAddressLnk
        Return Execute(Of LoadBankAccountLockboxAddressLnk.Request, LoadBankAccountLockboxAddressLnk.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadBankAccountLockboxAddressLnk(request As LoadBankAccountLockboxAddressLnk.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadBankAccountLockboxAddressLnk
        ' Throws without using its arguments.
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadBankAccountLockboxAddressLnk(e As IAsyncResult) As LoadBankAccountLockboxAddressLnk.Response Implements IAdministrationService.EndLoadBankAccountLockboxAddressLnk
        ' Always throws.
        Throw New NotImplementedException()
    End Function

#End Region

#Region "Save Bank Account Company Lnk"

    ''' <summary>
    ''' Forwards under the name "SaveBankAccountCompanyLnk"; it is a synchronous method like the
    ''' others and returns Execute's response unchanged.
    ''' </summary>
    Public Function SaveBankAccountCompanyLnk(ByVal request As SaveBankAccountCompanyLnk.Request) As SaveBankAccountCompanyLnk.Response Implements IAdministrationService.SaveBankAccountCompanyLnk
        ' As elsewhere, the second type argument must be SaveBankAccountCompanyLnk.Response,
        ' because that is the declared return type this method hands back.
        Return Execute(Of SaveBankAccountCompanyLnk.Request, SaveBankAccountCompanyLnk.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region

#End Region

End Class

End Namespace
