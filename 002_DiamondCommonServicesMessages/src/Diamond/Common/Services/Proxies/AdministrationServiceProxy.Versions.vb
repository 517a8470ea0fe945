' Routes each administration operation shown here through the Execute helper inherited from
' ProxyBase, using one synchronous function per operation. Each synchronous function passes its
' typed request to Execute along with its own method name, which it reads by reflection when it
' runs. It then returns the typed response. This part of the class keeps no state of its own, so
' calls can come in any order. The Begin/End functions exist because IAdministrationService
' declares the asynchronous pattern. They are hidden from the editor and each one throws
' NotImplementedException, so the synchronous functions are the only working path into Execute
' here.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.AdministrationService
Imports System.ComponentModel

Namespace Global.Diamond.Common.Services.Proxies

    Partial Public Class AdministrationServiceProxy
        Inherits ProxyBase
        Implements IAdministrationService


        ''' <summary>
        ''' End half of the asynchronous LoadBlackoutNonRenewPolicies pattern that the interface
        ''' requires. EditorBrowsableState.Never keeps it out of IntelliSense for code that
        ''' references this assembly, but the member can still be called.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadBlackoutNonRenewPolicies(e As IAsyncResult) As LoadBlackoutNonRenewPolicies.Response Implements IAdministrationService.EndLoadBlackoutNonRenewPolicies
            ' It throws before reading e, so any IAsyncResult passed in, null included, produces
            ' the same NotImplementedException.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Declared with no access modifier, so the function is Public by default as a class
        ''' member. The Implements clause binds it to the interface member, so callers holding an
        ''' IAdministrationService reach this code.
        ''' </summary>
        Function SetGrantedAuthorityToDefault(request As SetGrantedAuthorityToDefault.Request) As SetGrantedAuthorityToDefault.Response Implements IAdministrationService.SetGrantedAuthorityToDefault
            ' GetCurrentMethod.Name evaluates to "SetGrantedAuthorityToDefault" here, so the
            ' operation name Execute receives is tied to this function's identifier. Renaming the
            ' function changes that string even though the Implements clause still points at the
            ' same interface member.
            Return Execute(Of SetGrantedAuthorityToDefault.Request, SetGrantedAuthorityToDefault.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The state parameter is written [object] because Object is a reserved word in VB; the
        ''' brackets make it an ordinary parameter name. The callback is never invoked, because the
        ''' body throws first.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSetGrantedAuthorityToDefault(request As SetGrantedAuthorityToDefault.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSetGrantedAuthorityToDefault
            ' No asynchronous work is started and no IAsyncResult is produced. Callers must use
            ' the synchronous function of the same operation.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Pairs with the Begin function above. Since that one never returns an IAsyncResult, this
        ''' class cannot supply a valid argument to complete here.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSetGrantedAuthorityToDefault(e As IAsyncResult) As SetGrantedAuthorityToDefault.Response Implements IAdministrationService.EndSetGrantedAuthorityToDefault
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The first type argument matches the parameter's type and the second names the response
        ''' type Execute is asked for. Both come from the LoadSuspenseAccounts message types, and
        ''' the second matches this function's declared return type.
        ''' </summary>
        Function LoadSuspenseAccounts(request As LoadSuspenseAccounts.Request) As LoadSuspenseAccounts.Response Implements IAdministrationService.LoadSuspenseAccounts
            ' The request goes to Execute exactly as received. There is no null check or copying
            ' here, so a Nothing request reaches Execute unchanged.
            Return Execute(Of LoadSuspenseAccounts.Request, LoadSuspenseAccounts.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for LoadSuspenseAccounts. It throws unconditionally, so neither
        ''' callback nor the state object is ever used.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadSuspenseAccounts(request As LoadSuspenseAccounts.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadSuspenseAccounts
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for LoadSuspenseAccounts. It throws regardless of e.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadSuspenseAccounts(e As IAsyncResult) As LoadSuspenseAccounts.Response Implements IAdministrationService.EndLoadSuspenseAccounts
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous LoadZipCodes entry point. Exceptions from Execute are not caught here, so
        ''' they reach the caller unchanged.
        ''' </summary>
        Function LoadZipCodes(request As LoadZipCodes.Request) As LoadZipCodes.Response Implements IAdministrationService.LoadZipCodes
            ' For this call the second argument is the string "LoadZipCodes". It is taken from the
            ' running method and not from the request object, so two operations sharing a request
            ' type would still pass different names.
            Return Execute(Of LoadZipCodes.Request, LoadZipCodes.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for LoadZipCodes that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadZipCodes(request As LoadZipCodes.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadZipCodes
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for LoadZipCodes that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadZipCodes(e As IAsyncResult) As LoadZipCodes.Response Implements IAdministrationService.EndLoadZipCodes
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous entry point whose operation name keeps its exact casing. MethodBase.Name
        ''' returns the identifier as declared, "LoadDetailSettingsByCSL", and VB's case-insensitive
        ''' name lookup does not normalize that string.
        ''' </summary>
        Function LoadDetailSettingsByCSL(request As LoadDetailSettingsByCSL.Request) As LoadDetailSettingsByCSL.Response Implements IAdministrationService.LoadDetailSettingsByCSL
            ' The same Execute call shape as every synchronous function here. Only the two type
            ' arguments and the reflected name differ from one operation to the next.
            Return Execute(Of LoadDetailSettingsByCSL.Request, LoadDetailSettingsByCSL.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for LoadDetailSettingsByCSL. It throws before touching its
        ''' arguments.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadDetailSettingsByCSL(request As LoadDetailSettingsByCSL.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadDetailSettingsByCSL
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for LoadDetailSettingsByCSL. It throws before touching e.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadDetailSettingsByCSL(e As IAsyncResult) As LoadDetailSettingsByCSL.Response Implements IAdministrationService.EndLoadDetailSettingsByCSL
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous SaveDetailSettingsVersion entry point. This function adds no handling around
        ''' Execute, so its result or exception passes straight through.
        ''' </summary>
        Function SaveDetailSettingsVersion(request As SaveDetailSettingsVersion.Request) As SaveDetailSettingsVersion.Response Implements IAdministrationService.SaveDetailSettingsVersion
            ' The reflected name here is "SaveDetailSettingsVersion". If the function is renamed,
            ' this string must still be one that Execute can handle.
            Return Execute(Of SaveDetailSettingsVersion.Request, SaveDetailSettingsVersion.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for SaveDetailSettingsVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveDetailSettingsVersion(request As SaveDetailSettingsVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveDetailSettingsVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for SaveDetailSettingsVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveDetailSettingsVersion(e As IAsyncResult) As SaveDetailSettingsVersion.Response Implements IAdministrationService.EndSaveDetailSettingsVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous DeleteDetailVersion entry point. It forwards the request and returns
        ''' whatever Execute returns.
        ''' </summary>
        Function DeleteDetailVersion(request As DeleteDetailVersion.Request) As DeleteDetailVersion.Response Implements IAdministrationService.DeleteDetailVersion
            ' The Request and Response type arguments must both come from DeleteDetailVersion.
            ' Mixing types from another operation would not match this function's signature.
            Return Execute(Of DeleteDetailVersion.Request, DeleteDetailVersion.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for DeleteDetailVersion. It never starts work and never calls
        ''' callback.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginDeleteDetailVersion(request As DeleteDetailVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteDetailVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for DeleteDetailVersion. It throws regardless of the IAsyncResult
        ''' passed.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndDeleteDetailVersion(e As IAsyncResult) As DeleteDetailVersion.Response Implements IAdministrationService.EndDeleteDetailVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous LoadUnderwritingVersion entry point. It passes the name
        ''' "LoadUnderwritingVersion" along with the typed request.
        ''' </summary>
        Function LoadUnderwritingVersion(request As LoadUnderwritingVersion.Request) As LoadUnderwritingVersion.Response Implements IAdministrationService.LoadUnderwritingVersion
            Return Execute(Of LoadUnderwritingVersion.Request, LoadUnderwritingVersion.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for LoadUnderwritingVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadUnderwritingVersion(request As LoadUnderwritingVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadUnderwritingVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for LoadUnderwritingVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadUnderwritingVersion(e As IAsyncResult) As LoadUnderwritingVersion.Response Implements IAdministrationService.EndLoadUnderwritingVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous SaveUnderwritingVersion entry point. It has no logic of its own beyond the
        ''' Execute call below.
        ''' </summary>
        Function SaveUnderwritingVersion(request As SaveUnderwritingVersion.Request) As SaveUnderwritingVersion.Response Implements IAdministrationService.SaveUnderwritingVersion
            ' The reflected name resolves to "SaveUnderwritingVersion" on every call, because it
            ' depends only on which method is running.
            Return Execute(Of SaveUnderwritingVersion.Request, SaveUnderwritingVersion.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for SaveUnderwritingVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveUnderwritingVersion(request As SaveUnderwritingVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveUnderwritingVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for SaveUnderwritingVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveUnderwritingVersion(e As IAsyncResult) As SaveUnderwritingVersion.Response Implements IAdministrationService.EndSaveUnderwritingVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous DeleteUnderwritingVersion entry point, forwarding to Execute with the name
        ''' "DeleteUnderwritingVersion".
        ''' </summary>
        Function DeleteUnderwritingVersion(request As DeleteUnderwritingVersion.Request) As DeleteUnderwritingVersion.Response Implements IAdministrationService.DeleteUnderwritingVersion
            Return Execute(Of DeleteUnderwritingVersion.Request, DeleteUnderwritingVersion.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for DeleteUnderwritingVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginDeleteUnderwritingVersion(request As DeleteUnderwritingVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteUnderwritingVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for DeleteUnderwritingVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndDeleteUnderwritingVersion(e As IAsyncResult) As DeleteUnderwritingVersion.Response Implements IAdministrationService.EndDeleteUnderwritingVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous LoadAddFormsVersion entry point. The request object is handed on without
        ''' being inspected.
        ''' </summary>
        Function LoadAddFormsVersion(request As LoadAddFormsVersion.Request) As LoadAddFormsVersion.Response Implements IAdministrationService.LoadAddFormsVersion
            ' The second argument here is "LoadAddFormsVersion", which is read from the method
            ' itself and not stored in any field.
            Return Execute(Of LoadAddFormsVersion.Request, LoadAddFormsVersion.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for LoadAddFormsVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadAddFormsVersion(request As LoadAddFormsVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadAddFormsVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for LoadAddFormsVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadAddFormsVersion(e As IAsyncResult) As LoadAddFormsVersion.Response Implements IAdministrationService.EndLoadAddFormsVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous SaveAddFormsVersion entry point, forwarding to Execute with the name
        ''' "SaveAddFormsVersion".
        ''' </summary>
        Function SaveAddFormsVersion(request As SaveAddFormsVersion.Request) As SaveAddFormsVersion.Response Implements IAdministrationService.SaveAddFormsVersion
            Return Execute(Of SaveAddFormsVersion.Request, SaveAddFormsVersion.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for SaveAddFormsVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveAddFormsVersion(request As SaveAddFormsVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveAddFormsVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for SaveAddFormsVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveAddFormsVersion(e As IAsyncResult) As SaveAddFormsVersion.Response Implements IAdministrationService.EndSaveAddFormsVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous LoadRatingVersion entry point. Its response type comes from the
        ''' LoadRatingVersion messages, imported through Messages.AdministrationService.
        ''' </summary>
        Function LoadRatingVersion(request As LoadRatingVersion.Request) As LoadRatingVersion.Response Implements IAdministrationService.LoadRatingVersion
            Return Execute(Of LoadRatingVersion.Request, LoadRatingVersion.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for LoadRatingVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadRatingVersion(request As LoadRatingVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadRatingVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for LoadRatingVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadRatingVersion(e As IAsyncResult) As LoadRatingVersion.Response Implements IAdministrationService.EndLoadRatingVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous LoadVersion entry point. Its reflected name, "LoadVersion", is a prefix-free
        ''' exact identifier, distinct from the longer names such as "LoadRatingVersion".
        ''' </summary>
        Function LoadVersion(request As LoadVersion.Request) As LoadVersion.Response Implements IAdministrationService.LoadVersion
            Return Execute(Of LoadVersion.Request, LoadVersion.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for LoadVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadVersion(request As LoadVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for LoadVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadVersion(e As IAsyncResult) As LoadVersion.Response Implements IAdministrationService.EndLoadVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous LoadReimbursement entry point, forwarding to Execute with the name
        ''' "LoadReimbursement".
        ''' </summary>
        Function LoadReimbursement(request As LoadReimbursement.Request) As LoadReimbursement.Response Implements IAdministrationService.LoadReimbursement
            Return Execute(Of LoadReimbursement.Request, LoadReimbursement.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for LoadReimbursement that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadReimbursement(request As LoadReimbursement.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadReimbursement
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for LoadReimbursement that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadReimbursement(e As IAsyncResult) As LoadReimbursement.Response Implements IAdministrationService.EndLoadReimbursement
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous SaveCompanyStateLobReimbursement entry point. Its long identifier becomes
        ''' the operation name Execute receives, character for character.
        ''' </summary>
        Function SaveCompanyStateLobReimbursement(request As SaveCompanyStateLobReimbursement.Request) As SaveCompanyStateLobReimbursement.Response Implements IAdministrationService.SaveCompanyStateLobReimbursement
            Return Execute(Of SaveCompanyStateLobReimbursement.Request, SaveCompanyStateLobReimbursement.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for SaveCompanyStateLobReimbursement that throws
        ''' NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveCompanyStateLobReimbursement(request As SaveCompanyStateLobReimbursement.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveCompanyStateLobReimbursement
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for SaveCompanyStateLobReimbursement that throws
        ''' NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveCompanyStateLobReimbursement(e As IAsyncResult) As SaveCompanyStateLobReimbursement.Response Implements IAdministrationService.EndSaveCompanyStateLobReimbursement
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous DeleteReimbursement entry point, forwarding to Execute with the name
        ''' "DeleteReimbursement".
        ''' </summary>
        Function DeleteReimbursement(request As DeleteReimbursement.Request) As DeleteReimbursement.Response Implements IAdministrationService.DeleteReimbursement
            Return Execute(Of DeleteReimbursement.Request, DeleteReimbursement.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for DeleteReimbursement that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginDeleteReimbursement(request As DeleteReimbursement.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteReimbursement
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for DeleteReimbursement that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndDeleteReimbursement(e As IAsyncResult) As DeleteReimbursement.Response Implements IAdministrationService.EndDeleteReimbursement
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous LoadAgencyCommissionDetailType entry point. It returns the response exactly
        ''' as Execute produces it.
        ''' </summary>
        Function LoadAgencyCommissionDetailType(request As LoadAgencyCommissionDetailType.Request) As LoadAgencyCommissionDetailType.Response Implements IAdministrationService.LoadAgencyCommissionDetailType
            Return Execute(Of LoadAgencyCommissionDetailType.Request, LoadAgencyCommissionDetailType.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for LoadAgencyCommissionDetailType that throws
        ''' NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadAgencyCommissionDetailType(request As LoadAgencyCommissionDetailType.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadAgencyCommissionDetailType
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for LoadAgencyCommissionDetailType that throws
        ''' NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadAgencyCommissionDetailType(e As IAsyncResult) As LoadAgencyCommissionDetailType.Response Implements IAdministrationService.EndLoadAgencyCommissionDetailType
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous LoadPolicyTermVersion entry point, forwarding to Execute with the name
        ''' "LoadPolicyTermVersion".
        ''' </summary>
        Function LoadPolicyTermVersion(request As LoadPolicyTermVersion.Request) As LoadPolicyTermVersion.Response Implements IAdministrationService.LoadPolicyTermVersion
            Return Execute(Of LoadPolicyTermVersion.Request, LoadPolicyTermVersion.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for LoadPolicyTermVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadPolicyTermVersion(request As LoadPolicyTermVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadPolicyTermVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for LoadPolicyTermVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadPolicyTermVersion(e As IAsyncResult) As LoadPolicyTermVersion.Response Implements IAdministrationService.EndLoadPolicyTermVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous LoadAvailablePolicyTerm entry point, forwarding to Execute with the name
        ''' "LoadAvailablePolicyTerm".
        ''' </summary>
        Function LoadAvailablePolicyTerm(request As LoadAvailablePolicyTerm.Request) As LoadAvailablePolicyTerm.Response Implements IAdministrationService.LoadAvailablePolicyTerm
            Return Execute(Of LoadAvailablePolicyTerm.Request, LoadAvailablePolicyTerm.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for LoadAvailablePolicyTerm that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadAvailablePolicyTerm(request As LoadAvailablePolicyTerm.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadAvailablePolicyTerm
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for LoadAvailablePolicyTerm that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadAvailablePolicyTerm(e As IAsyncResult) As LoadAvailablePolicyTerm.Response Implements IAdministrationService.EndLoadAvailablePolicyTerm
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous SavePolicyTermVersion entry point, forwarding to Execute with the name
        ''' "SavePolicyTermVersion".
        ''' </summary>
        Function SavePolicyTermVersion(request As SavePolicyTermVersion.Request) As SavePolicyTermVersion.Response Implements IAdministrationService.SavePolicyTermVersion
            Return Execute(Of SavePolicyTermVersion.Request, SavePolicyTermVersion.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for SavePolicyTermVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSavePolicyTermVersion(request As SavePolicyTermVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSavePolicyTermVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for SavePolicyTermVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSavePolicyTermVersion(e As IAsyncResult) As SavePolicyTermVersion.Response Implements IAdministrationService.EndSavePolicyTermVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous SaveLOB entry point. The name passed keeps the uppercase "LOB", so it
        ''' differs in case from the "Lob" in LoadAllLob and DeleteCompanyStateLob.
        ''' </summary>
        Function SaveLOB(request As SaveLOB.Request) As SaveLOB.Response Implements IAdministrationService.SaveLOB
            Return Execute(Of SaveLOB.Request, SaveLOB.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for SaveLOB that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveLOB(request As SaveLOB.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveLOB
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for SaveLOB that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveLOB(e As IAsyncResult) As SaveLOB.Response Implements IAdministrationService.EndSaveLOB
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous LoadAllLob entry point, forwarding to Execute with the name "LoadAllLob".
        ''' </summary>
        Function LoadAllLob(request As LoadAllLob.Request) As LoadAllLob.Response Implements IAdministrationService.LoadAllLob
            Return Execute(Of LoadAllLob.Request, LoadAllLob.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for LoadAllLob that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadAllLob(request As LoadAllLob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadAllLob
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for LoadAllLob that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadAllLob(e As IAsyncResult) As LoadAllLob.Response Implements IAdministrationService.EndLoadAllLob
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous DeleteCompanyStateLob entry point, forwarding to Execute with the name
        ''' "DeleteCompanyStateLob".
        ''' </summary>
        Function DeleteCompanyStateLob(request As DeleteCompanyStateLob.Request) As DeleteCompanyStateLob.Response Implements IAdministrationService.DeleteCompanyStateLob
            Return Execute(Of DeleteCompanyStateLob.Request, DeleteCompanyStateLob.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for DeleteCompanyStateLob that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginDeleteCompanyStateLob(request As DeleteCompanyStateLob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteCompanyStateLob
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for DeleteCompanyStateLob that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndDeleteCompanyStateLob(e As IAsyncResult) As DeleteCompanyStateLob.Response Implements IAdministrationService.EndDeleteCompanyStateLob
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous SaveVersion entry point, forwarding to Execute with the name "SaveVersion".
        ''' </summary>
        Function SaveVersion(request As SaveVersion.Request) As SaveVersion.Response Implements IAdministrationService.SaveVersion
            Return Execute(Of SaveVersion.Request, SaveVersion.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin function for SaveVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveVersion(request As SaveVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End function for SaveVersion that throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveVersion(e As IAsyncResult) As SaveVersion.Response Implements IAdministrationService.EndSaveVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Synchronous SaveRatingVersion entry point. Like the others, it depends only on Execute
        ''' and its own reflected name, so it can be called at any point in the proxy's life that
        ''' Execute allows.
        ''' </summary>
        Function SaveRatingVersion(request As SaveRatingVersion.Request) As SaveRatingVersion.Response Implements IAdministrationService.SaveRatingVersion
            ' The reflected name here is "SaveRatingVersion", passed together with the
            ' SaveRatingVersion request and response types.
            Return Execute(Of SaveRatingVersion.Request, SaveRatingVersion.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

    End Class

End Namespace
