Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.AdministrationService

Namespace Global.Diamond.Common.Services.Proxies
Partial Public Class AdministrationServiceProxy
    Inherits ProxyBase
    Implements IAdministrationService

    ''' <summary>
    ''' Each synchronous member passes its request and its own method name to Execute from
    ''' ProxyBase. The name is read by reflection on every call, so the method's name is part of the
    ''' call itself. Renaming a method, or changing its casing, changes the string Execute receives,
    ''' and the Implements clause would still compile.
    ''' </summary>
    Public Function LoadLOBPerCompanyState(ByVal request As Messages.AdministrationService.LoadLOBPerCompanyState.Request) As Messages.AdministrationService.LoadLOBPerCompanyState.Response Implements IAdministrationService.LoadLOBPerCompanyState
        ' Both type arguments must be the Request and Response from the same message namespace as
        ' the parameter and return type. If this line is copied into a new method and only one
        ' pair is updated, the new method name is sent with another operation's request type.
        Return Me.Execute(Of Messages.AdministrationService.LoadLOBPerCompanyState.Request, Messages.AdministrationService.LoadLOBPerCompanyState.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    ''' <summary>
    ''' This Begin/End pair exists only because IAdministrationService declares it. The attribute
    ''' hides it from IntelliSense in referencing projects, but a call still compiles and runs. The
    ''' brackets around object let the parameter use that Visual Basic keyword as its name.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadLOBPerCompanyState(ByVal request As Messages.AdministrationService.LoadLOBPerCompanyState.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadLOBPerCompanyState
        ' Any call throws NotImplementedException before callback or the state argument is used.
        ' The callback never fires and no IAsyncResult is returned. A caller that needs the work
        ' off its own thread has to wrap the synchronous member instead.
        Throw New NotImplementedException
    End Function
    ''' <summary>
    ''' No Begin member ever returns an IAsyncResult, so there is nothing valid to pass here. The
    ''' method throws for every argument, Nothing included.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadLOBPerCompanyState(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadLOBPerCompanyState.Response Implements IAdministrationService.EndLoadLOBPerCompanyState
        ' The Response type in this signature only matches the interface. The body never produces
        ' one, so a caller who needs that result has to call LoadLOBPerCompanyState directly.
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' SaveCompany takes only the request, so everything the operation needs must already be inside
    ''' SaveCompany.Request. The proxy adds just one thing of its own, the operation name, and for
    ''' this method that string is "SaveCompany".
    ''' </summary>
    Public Function SaveCompany(ByVal request As Messages.AdministrationService.SaveCompany.Request) As Messages.AdministrationService.SaveCompany.Response Implements IAdministrationService.SaveCompany
        ' No Try block surrounds the call, so an exception raised inside Execute reaches the
        ' caller of SaveCompany unchanged. On success, the value returned is the same Response
        ' object Execute returned, with no wrapping or post-processing here.
        Return Me.Execute(Of Messages.AdministrationService.SaveCompany.Request, Messages.AdministrationService.SaveCompany.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    ''' <summary>
    ''' The attribute only changes what the editor shows. It does not remove the member from
    ''' IAdministrationService, so code that holds the proxy through that interface type still sees
    ''' BeginSaveCompany and can call it.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginSaveCompany(ByVal request As Messages.AdministrationService.SaveCompany.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveCompany
        ' The request, callback and state arguments are all ignored, because the throw comes
        ' first. Passing Nothing for any of them gives the same NotImplementedException as passing
        ' real values.
        Throw New NotImplementedException
    End Function
    ''' <summary>
    ''' The Response type here mirrors the synchronous SaveCompany. If the SaveCompany message types
    ''' are renamed, the synchronous member and this Begin/End pair have to change together to keep
    ''' matching the interface.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndSaveCompany(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveCompany.Response Implements IAdministrationService.EndSaveCompany
        ' No Begin member ever returns an IAsyncResult, so a caller never gets a value to pass in
        ' here.
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' The abbreviation Lnk stays as written, because the method name is what goes to Execute.
    ''' Expanding it in the name here changes the operation name sent, even though the type
    ''' arguments would still match.
    ''' </summary>
    Public Function LoadAllBankLockboxAddressLnk(ByVal request As Messages.AdministrationService.LoadAllBankLockboxAddressLnk.Request) As Messages.AdministrationService.LoadAllBankLockboxAddressLnk.Response Implements IAdministrationService.LoadAllBankLockboxAddressLnk
        ' For this call Execute receives "LoadAllBankLockboxAddressLnk". GetCurrentMethod reports
        ' this class's method name, not the interface member named in Implements. The two names
        ' are identical today, but they could drift apart without a compiler error.
        Return Me.Execute(Of Messages.AdministrationService.LoadAllBankLockboxAddressLnk.Request, Messages.AdministrationService.LoadAllBankLockboxAddressLnk.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadAllBankLockboxAddressLnk(ByVal request As Messages.AdministrationService.LoadAllBankLockboxAddressLnk.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadAllBankLockboxAddressLnk
        ' The exception is thrown on every call, whatever request is supplied, so the only working
        ' way to load lockbox address links is the synchronous method above.
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadAllBankLockboxAddressLnk(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAllBankLockboxAddressLnk.Response Implements IAdministrationService.EndLoadAllBankLockboxAddressLnk
        ' The body is identical to every other End member, so this pair behaves the same way for
        ' each operation.
        Throw New NotImplementedException
    End Function
    ''' <summary>
    ''' LockBoxDataGrid capitalises the B, while SaveLockboxAddress and LoadAllBankLockboxAddressLnk
    ''' do not. Each name travels to Execute exactly as spelled, so unifying the casing changes what
    ''' is sent for that operation.
    ''' </summary>
    Public Function LockBoxDataGrid(ByVal request As Messages.AdministrationService.LockBoxDataGrid.Request) As Messages.AdministrationService.LockBoxDataGrid.Response Implements IAdministrationService.LockBoxDataGrid
        ' Execute receives "LockBoxDataGrid" with the capital B. The type arguments come from the
        ' LockBoxDataGrid namespace, spelled the same way, so the message types and the operation
        ' name agree in casing.
        Return Me.Execute(Of Messages.AdministrationService.LockBoxDataGrid.Request, Messages.AdministrationService.LockBoxDataGrid.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLockBoxDataGrid(ByVal request As Messages.AdministrationService.LockBoxDataGrid.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLockBoxDataGrid
        ' The callback is never invoked, so any work a caller chains onto it never runs.
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLockBoxDataGrid(ByVal e As IAsyncResult) As Messages.AdministrationService.LockBoxDataGrid.Response Implements IAdministrationService.EndLockBoxDataGrid
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' The proxy does not inspect or alter the request on any delete. Whatever the caller puts in
    ''' the request goes to Execute as is, with no client-side confirmation.
    ''' </summary>
    Public Function DeleteBillingPayplanBillMethodVersion(ByVal request As Messages.AdministrationService.DeleteBillingPayplanBillMethodVersion.Request) As Messages.AdministrationService.DeleteBillingPayplanBillMethodVersion.Response Implements IAdministrationService.DeleteBillingPayplanBillMethodVersion
        ' The request is not checked for Nothing here, so a Nothing request reaches Execute as it
        ' is, together with the name "DeleteBillingPayplanBillMethodVersion". Payplan is written
        ' with a lowercase second p, and that spelling is part of the string sent.
        Return Me.Execute(Of Messages.AdministrationService.DeleteBillingPayplanBillMethodVersion.Request, Messages.AdministrationService.DeleteBillingPayplanBillMethodVersion.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginDeleteBillingPayplanBillMethodVersion(ByVal request As Messages.AdministrationService.DeleteBillingPayplanBillMethodVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteBillingPayplanBillMethodVersion
        ' This throws before the request is read, so nothing is sent to Execute through this
        ' route.
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndDeleteBillingPayplanBillMethodVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteBillingPayplanBillMethodVersion.Response Implements IAdministrationService.EndDeleteBillingPayplanBillMethodVersion
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' This is the same pass-through as the other deletes. Any check on whether the version may be
    ''' removed is not made in this method.
    ''' </summary>
    Public Function DeleteRatingVersion(ByVal request As Messages.AdministrationService.DeleteRatingVersion.Request) As Messages.AdministrationService.DeleteRatingVersion.Response Implements IAdministrationService.DeleteRatingVersion
        ' The outcome of the delete is only available through DeleteRatingVersion.Response. This
        ' method does not inspect that response, so any success or failure it reports must be read
        ' by the caller.
        Return Me.Execute(Of Messages.AdministrationService.DeleteRatingVersion.Request, Messages.AdministrationService.DeleteRatingVersion.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginDeleteRatingVersion(ByVal request As Messages.AdministrationService.DeleteRatingVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteRatingVersion
        ' Since the throw happens immediately, a caller that starts this and waits on the callback
        ' waits forever unless it handles the exception.
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndDeleteRatingVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteRatingVersion.Response Implements IAdministrationService.EndDeleteRatingVersion
        Throw New NotImplementedException
    End Function
    ''' <summary>
    ''' Lockbox addresses are saved with SaveLockboxAddress.Request but loaded through
    ''' LoadAllBankLockboxAddressLnk.Response. Nothing in this class converts one into the other, so
    ''' a caller that saves loaded data must copy the fields across itself.
    ''' </summary>
    Public Function SaveLockboxAddress(ByVal request As Messages.AdministrationService.SaveLockboxAddress.Request) As Messages.AdministrationService.SaveLockboxAddress.Response Implements IAdministrationService.SaveLockboxAddress
        ' The type arguments match the parameter and return type exactly, and the string sent is
        ' "SaveLockboxAddress".
        Return Me.Execute(Of Messages.AdministrationService.SaveLockboxAddress.Request, Messages.AdministrationService.SaveLockboxAddress.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginSaveLockboxAddress(ByVal request As Messages.AdministrationService.SaveLockboxAddress.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveLockboxAddress
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndSaveLockboxAddress(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveLockboxAddress.Response Implements IAdministrationService.EndSaveLockboxAddress
        Throw New NotImplementedException
    End Function
    ''' <summary>
    ''' This name ends in Lob, while LoadCompanyStateLOB and LoadLOBPerCompanyState use LOB. The
    ''' three are separate operations, and each casing is sent verbatim, so aligning them would
    ''' change the names Execute receives.
    ''' </summary>
    Public Function LoadSingleCompanyStateLob(ByVal request As Messages.AdministrationService.LoadSingleCompanyStateLob.Request) As Messages.AdministrationService.LoadSingleCompanyStateLob.Response Implements IAdministrationService.LoadSingleCompanyStateLob
        ' Execute receives "LoadSingleCompanyStateLob", ending in a capital L followed by
        ' lowercase "ob". Compared case-sensitively, that ending differs from the "LOB" ending of
        ' LoadCompanyStateLOB, even apart from the word Single.
        Return Me.Execute(Of Messages.AdministrationService.LoadSingleCompanyStateLob.Request, Messages.AdministrationService.LoadSingleCompanyStateLob.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadSingleCompanyStateLob(ByVal request As Messages.AdministrationService.LoadSingleCompanyStateLob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadSingleCompanyStateLob
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadSingleCompanyStateLob(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadSingleCompanyStateLob.Response Implements IAdministrationService.EndLoadSingleCompanyStateLob
        Throw New NotImplementedException
    End Function
    ''' <summary>
    ''' LoadSingleVersion carries no qualifier beyond Version. Its Request type is distinct from
    ''' those of DeleteRatingVersion and ValidConnectionForClaimExposureVersion, so a request built
    ''' for one of those cannot be passed here.
    ''' </summary>
    Public Function LoadSingleVersion(ByVal request As Messages.AdministrationService.LoadSingleVersion.Request) As Messages.AdministrationService.LoadSingleVersion.Response Implements IAdministrationService.LoadSingleVersion
        ' Each call goes straight to Execute. Nothing is cached or merged with earlier results, so
        ' two calls with the same request mean two separate calls to Execute, and each returns its
        ' own Response.
        Return Me.Execute(Of Messages.AdministrationService.LoadSingleVersion.Request, Messages.AdministrationService.LoadSingleVersion.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadSingleVersion(ByVal request As Messages.AdministrationService.LoadSingleVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadSingleVersion
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadSingleVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadSingleVersion.Response Implements IAdministrationService.EndLoadSingleVersion
        Throw New NotImplementedException
    End Function
    ''' <summary>
    ''' The string sent is "LoadSingleReimbursement". As with the other loads, the request is the
    ''' only input the operation receives from this method.
    ''' </summary>
    Public Function LoadSingleReimbursement(ByVal request As Messages.AdministrationService.LoadSingleReimbursement.Request) As Messages.AdministrationService.LoadSingleReimbursement.Response Implements IAdministrationService.LoadSingleReimbursement
        ' If Execute returns Nothing, this method returns Nothing too, because the result is
        ' passed back without any check.
        Return Me.Execute(Of Messages.AdministrationService.LoadSingleReimbursement.Request, Messages.AdministrationService.LoadSingleReimbursement.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadSingleReimbursement(ByVal request As Messages.AdministrationService.LoadSingleReimbursement.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadSingleReimbursement
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadSingleReimbursement(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadSingleReimbursement.Response Implements IAdministrationService.EndLoadSingleReimbursement
        Throw New NotImplementedException
    End Function
    ''' <summary>
    ''' The name begins with Valid rather than a verb. Like every other member, it is passed on
    ''' unchanged, so it must stay in this form for the call to keep its current operation name.
    ''' </summary>
    Public Function ValidConnectionForClaimExposureVersion(ByVal request As Messages.AdministrationService.ValidConnectionForClaimExposureVersion.Request) As Messages.AdministrationService.ValidConnectionForClaimExposureVersion.Response Implements IAdministrationService.ValidConnectionForClaimExposureVersion
        ' Execute receives "ValidConnectionForClaimExposureVersion". The result comes back as that
        ' operation's Response object and is not turned into a Boolean here, so the caller must
        ' read the outcome of the check from the response itself.
        Return Me.Execute(Of Messages.AdministrationService.ValidConnectionForClaimExposureVersion.Request, Messages.AdministrationService.ValidConnectionForClaimExposureVersion.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginValidConnectionForClaimExposureVersion(ByVal request As Messages.AdministrationService.ValidConnectionForClaimExposureVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginValidConnectionForClaimExposureVersion
        ' Like the other Begin members, this one never reaches Execute.
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndValidConnectionForClaimExposureVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.ValidConnectionForClaimExposureVersion.Response Implements IAdministrationService.EndValidConnectionForClaimExposureVersion
        Throw New NotImplementedException
    End Function
    ''' <summary>
    ''' This differs from LoadSingleCompanyStateLob only in the casing of LOB and the word Single,
    ''' and it uses its own message types. Take care not to swap the two when copying calls or type
    ''' arguments.
    ''' </summary>
    Public Function LoadCompanyStateLOB(ByVal request As Messages.AdministrationService.LoadCompanyStateLOB.Request) As Messages.AdministrationService.LoadCompanyStateLOB.Response Implements IAdministrationService.LoadCompanyStateLOB
        ' Execute receives "LoadCompanyStateLOB". Changing this method's name to match the casing
        ' of LoadSingleCompanyStateLob would still compile, because the Implements clause names
        ' the interface member separately, but it would alter the string sent.
        Return Me.Execute(Of Messages.AdministrationService.LoadCompanyStateLOB.Request, Messages.AdministrationService.LoadCompanyStateLOB.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadCompanyStateLOB(ByVal request As Messages.AdministrationService.LoadCompanyStateLOB.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadCompanyStateLOB
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadCompanyStateLOB(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadCompanyStateLOB.Response Implements IAdministrationService.EndLoadCompanyStateLOB
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' The string sent is "LoadCounties". Anything that narrows which counties are wanted can only
    ''' travel inside LoadCounties.Request, because that is the one argument passed along.
    ''' </summary>
    Public Function LoadCounties(ByVal request As Messages.AdministrationService.LoadCounties.Request) As Messages.AdministrationService.LoadCounties.Response Implements IAdministrationService.LoadCounties
        ' The return value is the same LoadCounties.Response object Execute produced, so whatever
        ' list or collection it holds reaches the caller without filtering here.
        Return Me.Execute(Of Messages.AdministrationService.LoadCounties.Request, Messages.AdministrationService.LoadCounties.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadCounties(ByVal request As Messages.AdministrationService.LoadCounties.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadCounties
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadCounties(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadCounties.Response Implements IAdministrationService.EndLoadCounties
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' Load, Save and Delete for Config Authority are three separate methods, each sending its own
    ''' name. This one sends "LoadConfigAuthority".
    ''' </summary>
    Public Function LoadConfigAuthority(ByVal request As Messages.AdministrationService.LoadConfigAuthority.Request) As Messages.AdministrationService.LoadConfigAuthority.Response Implements IAdministrationService.LoadConfigAuthority
        ' Any exception from Execute propagates out of LoadConfigAuthority unchanged, because this
        ' method has no handler.
        Return Me.Execute(Of Messages.AdministrationService.LoadConfigAuthority.Request, Messages.AdministrationService.LoadConfigAuthority.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadConfigAuthority(ByVal request As Messages.AdministrationService.LoadConfigAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadConfigAuthority
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadConfigAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadConfigAuthority.Response Implements IAdministrationService.EndLoadConfigAuthority
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' The string sent is "SaveConfigAuthority". Data loaded by LoadConfigAuthority arrives in a
    ''' different Response type, so a caller saving it must place the data into
    ''' SaveConfigAuthority.Request.
    ''' </summary>
    Public Function SaveConfigAuthority(ByVal request As Messages.AdministrationService.SaveConfigAuthority.Request) As Messages.AdministrationService.SaveConfigAuthority.Response Implements IAdministrationService.SaveConfigAuthority
        ' Execute is called with SaveConfigAuthority.Request and SaveConfigAuthority.Response.
        ' Copying this line for a new operation means replacing both type arguments and keeping
        ' the method name in step.
        Return Me.Execute(Of Messages.AdministrationService.SaveConfigAuthority.Request, Messages.AdministrationService.SaveConfigAuthority.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginSaveConfigAuthority(ByVal request As Messages.AdministrationService.SaveConfigAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveConfigAuthority
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndSaveConfigAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveConfigAuthority.Response Implements IAdministrationService.EndSaveConfigAuthority
        Throw New NotImplementedException
    End Function
    ''' <summary>
    ''' The delete sits beside its Load and Save counterparts but uses its own message namespace.
    ''' The three Config Authority operations share no request type.
    ''' </summary>
    Public Function DeleteConfigAuthority(ByVal request As Messages.AdministrationService.DeleteConfigAuthority.Request) As Messages.AdministrationService.DeleteConfigAuthority.Response Implements IAdministrationService.DeleteConfigAuthority
        ' The string sent is "DeleteConfigAuthority". The request is forwarded with no check for
        ' Nothing.
        Return Me.Execute(Of Messages.AdministrationService.DeleteConfigAuthority.Request, Messages.AdministrationService.DeleteConfigAuthority.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginDeleteConfigAuthority(ByVal request As Messages.AdministrationService.DeleteConfigAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteConfigAuthority
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndDeleteConfigAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteConfigAuthority.Response Implements IAdministrationService.EndDeleteConfigAuthority
        Throw New NotImplementedException
    End Function
    ''' <summary>
    ''' The name is only "LoadList" with no qualifier, so anything that tells one list apart from
    ''' another has to be carried in LoadList.Request, the only argument this method passes on.
    ''' </summary>
    Public Function LoadList(ByVal request As Messages.AdministrationService.LoadList.Request) As Messages.AdministrationService.LoadList.Response Implements IAdministrationService.LoadList
        ' For example, two callers that want different lists both reach Execute with the same
        ' string, "LoadList". Only their Request objects differ.
        Return Me.Execute(Of Messages.AdministrationService.LoadList.Request, Messages.AdministrationService.LoadList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadList(ByVal request As Messages.AdministrationService.LoadList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadList
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadList(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadList.Response Implements IAdministrationService.EndLoadList
        Throw New NotImplementedException
    End Function
    ''' <summary>
    ''' The purge goes through the same unguarded path as a load. The proxy adds no confirmation,
    ''' retry or check on the request before handing it to Execute.
    ''' </summary>
    Public Function PurgeOneTimePayments(ByVal request As Messages.AdministrationService.PurgeOneTimePayments.Request) As Messages.AdministrationService.PurgeOneTimePayments.Response Implements IAdministrationService.PurgeOneTimePayments
        ' The string sent is "PurgeOneTimePayments". The method returns whatever Response Execute
        ' yields, so any count or status of purged items can be read only from that object.
        Return Me.Execute(Of Messages.AdministrationService.PurgeOneTimePayments.Request, Messages.AdministrationService.PurgeOneTimePayments.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginPurgeOneTimePayments(ByVal request As Messages.AdministrationService.PurgeOneTimePayments.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginPurgeOneTimePayments
        ' This throws before doing anything, so no purge is ever started through the Begin member.
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndPurgeOneTimePayments(ByVal e As IAsyncResult) As Messages.AdministrationService.PurgeOneTimePayments.Response Implements IAdministrationService.EndPurgeOneTimePayments
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' The string sent is "LoadAllDepartments". Despite the word All, the method still takes a
    ''' request and forwards it unchanged, so its contents go to Execute as they are.
    ''' </summary>
    Public Function LoadAllDepartments(ByVal request As Messages.AdministrationService.LoadAllDepartments.Request) As Messages.AdministrationService.LoadAllDepartments.Response Implements IAdministrationService.LoadAllDepartments
        ' No paging or trimming of the result happens here. The full Response returned by Execute
        ' is handed back.
        Return Me.Execute(Of Messages.AdministrationService.LoadAllDepartments.Request, Messages.AdministrationService.LoadAllDepartments.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadAllDepartments(ByVal request As Messages.AdministrationService.LoadAllDepartments.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadAllDepartments
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadAllDepartments(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAllDepartments.Response Implements IAdministrationService.EndLoadAllDepartments
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' The string sent is "SaveDepartment". Load uses LoadAllDepartments, and this class has no
    ''' single-department load, so a caller edits data taken from that bulk response.
    ''' </summary>
    Public Function SaveDepartment(ByVal request As Messages.AdministrationService.SaveDepartment.Request) As Messages.AdministrationService.SaveDepartment.Response Implements IAdministrationService.SaveDepartment
        ' The type arguments match the SaveDepartment parameter and return type.
        Return Me.Execute(Of Messages.AdministrationService.SaveDepartment.Request, Messages.AdministrationService.SaveDepartment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginSaveDepartment(ByVal request As Messages.AdministrationService.SaveDepartment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveDepartment
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndSaveDepartment(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveDepartment.Response Implements IAdministrationService.EndSaveDepartment
        Throw New NotImplementedException
    End Function
    ''' <summary>
    ''' No check is made here on whether the department is still referenced. The request is
    ''' forwarded exactly as received.
    ''' </summary>
    Public Function DeleteDepartment(ByVal request As Messages.AdministrationService.DeleteDepartment.Request) As Messages.AdministrationService.DeleteDepartment.Response Implements IAdministrationService.DeleteDepartment
        ' The string sent is "DeleteDepartment", and any exception from Execute propagates out of
        ' this method unchanged.
        Return Me.Execute(Of Messages.AdministrationService.DeleteDepartment.Request, Messages.AdministrationService.DeleteDepartment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginDeleteDepartment(ByVal request As Messages.AdministrationService.DeleteDepartment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteDepartment
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndDeleteDepartment(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteDepartment.Response Implements IAdministrationService.EndDeleteDepartment
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' The string sent is "LoadAllEmployees". Unlike departments, employees also have a single-item
    ''' load, LoadEmployee, with its own message types.
    ''' </summary>
    Public Function LoadAllEmployees(ByVal request As Messages.AdministrationService.LoadAllEmployees.Request) As Messages.AdministrationService.LoadAllEmployees.Response Implements IAdministrationService.LoadAllEmployees
        ' The result is the same Response object Execute returned, and it is not copied or
        ' filtered here.
        Return Me.Execute(Of Messages.AdministrationService.LoadAllEmployees.Request, Messages.AdministrationService.LoadAllEmployees.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadAllEmployees(ByVal request As Messages.AdministrationService.LoadAllEmployees.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadAllEmployees
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadAllEmployees(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAllEmployees.Response Implements IAdministrationService.EndLoadAllEmployees
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' The string sent is "LoadEmployee". Whatever identifies the employee must be in
    ''' LoadEmployee.Request, because that is the one argument passed to Execute.
    ''' </summary>
    Public Function LoadEmployee(ByVal request As Messages.AdministrationService.LoadEmployee.Request) As Messages.AdministrationService.LoadEmployee.Response Implements IAdministrationService.LoadEmployee
        ' If Execute returns Nothing, for example when it produces no response, this method
        ' returns Nothing without any check.
        Return Me.Execute(Of Messages.AdministrationService.LoadEmployee.Request, Messages.AdministrationService.LoadEmployee.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadEmployee(ByVal request As Messages.AdministrationService.LoadEmployee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadEmployee
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadEmployee(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadEmployee.Response Implements IAdministrationService.EndLoadEmployee
        Throw New NotImplementedException
    End Function
    ''' <summary>
    ''' The string sent is "SaveEmployee". The request is forwarded with no check for Nothing and no
    ''' inspection of its contents.
    ''' </summary>
    Public Function SaveEmployee(ByVal request As Messages.AdministrationService.SaveEmployee.Request) As Messages.AdministrationService.SaveEmployee.Response Implements IAdministrationService.SaveEmployee
        ' The type arguments match this method's parameter and return type, so the request reaches
        ' Execute as a SaveEmployee.Request.
        Return Me.Execute(Of Messages.AdministrationService.SaveEmployee.Request, Messages.AdministrationService.SaveEmployee.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginSaveEmployee(ByVal request As Messages.AdministrationService.SaveEmployee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveEmployee
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndSaveEmployee(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveEmployee.Response Implements IAdministrationService.EndSaveEmployee
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' As with departments, the delete is forwarded without any client-side check. The name
    ''' DeleteEmployee is what Execute receives.
    ''' </summary>
    Public Function DeleteEmployee(ByVal request As Messages.AdministrationService.DeleteEmployee.Request) As Messages.AdministrationService.DeleteEmployee.Response Implements IAdministrationService.DeleteEmployee
        ' Execute receives "DeleteEmployee" together with the request exactly as the caller built
        ' it. The outcome is reported only through DeleteEmployee.Response.
        Return Me.Execute(Of Messages.AdministrationService.DeleteEmployee.Request, Messages.AdministrationService.DeleteEmployee.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginDeleteEmployee(ByVal request As Messages.AdministrationService.DeleteEmployee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteEmployee
        ' The throw comes before the callback or state argument is read, so neither is ever used.
        Throw New NotImplementedException
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndDeleteEmployee(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteEmployee.Response Implements IAdministrationService.EndDeleteEmployee
        ' This is the last End member in the class and, like the others, throws on every call.
        Throw New NotImplementedException
    End Function

End Class
End Namespace
