' Exposes administration operations for bank accounts, lockbox addresses, branches, companies and
' company settings through IAdministrationService by forwarding each typed request to the Execute
' method inherited from ProxyBase. Each synchronous method gives Execute its request along with
' its own name, read by reflection, and returns the typed response unchanged. The Begin/End pairs
' fill the asynchronous half of the interface, are hidden from editor completion lists, and raise
' NotImplementedException when called. The class declares no fields here, so these methods share
' no state in this file and need no particular call order.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.AdministrationService
Imports Diamond.Common.Services.Responses
Imports Diamond.Common.Objects
Imports Diamond.Common.Utility
Imports Diamond.Common.Objects.Shared

Namespace Global.Diamond.Common.Services.Proxies

    Partial Public Class AdministrationServiceProxy
        Inherits ProxyBase
        Implements IAdministrationService

#Region " Bank Account Address Lnk Use "

#End Region ' " Bank Account Address Lnk Use "

#Region " Bank Account Company Lnk "

        ''' <summary>
        ''' EditorBrowsableState.Never keeps this member out of IntelliSense for code that
        ''' references the compiled assembly, but it stays public and callable. The signature
        ''' follows the Begin/End asynchronous pattern, with the callback and the caller's state
        ''' object as the last two arguments. The state parameter is written [object] because Object
        ''' is a reserved word in Visual Basic.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginSaveBankAccountCompanyLnk(
                    request As SaveBankAccountCompanyLnk.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveBankAccountCompanyLnk
            ' The exception is raised before the request, callback or state is read, so no
            ' IAsyncResult is returned and the callback is never invoked.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Under the Begin/End pattern this takes the IAsyncResult from the matching Begin call.
        ''' Because the Begin method above always throws, no such value can exist, and this method
        ''' throws whatever it is given.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndSaveBankAccountCompanyLnk(e As IAsyncResult) As SaveBankAccountCompanyLnk.Response Implements IAdministrationService.EndSaveBankAccountCompanyLnk
            Throw New NotImplementedException()
        End Function


#End Region

#Region " Bank Account Use "

        ''' <summary>
        ''' The Implements clause binds this method to the interface member by explicit name.
        ''' Renaming the method would therefore keep the interface binding but change the name
        ''' string that Execute receives.
        ''' </summary>
        Function SaveBankAccountUse(
                    request As SaveBankAccountUse.Request) As SaveBankAccountUse.Response Implements IAdministrationService.SaveBankAccountUse
            ' GetCurrentMethod runs inside this method, so Name is "SaveBankAccountUse". Execute
            ' gets that string with the request and returns a SaveBankAccountUse.Response, which
            ' is passed back untouched. Moving this reflection call into a shared helper would
            ' report the helper's name instead.
            Return Me.Execute(Of SaveBankAccountUse.Request, SaveBankAccountUse.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginSaveBankAccountUse(
                    request As SaveBankAccountUse.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveBankAccountUse
            ' A caller on the asynchronous path gets this exception instead of a deferred
            ' SaveBankAccountUse.Response, so only the synchronous SaveBankAccountUse above
            ' reaches Execute.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndSaveBankAccountUse(e As IAsyncResult) As SaveBankAccountUse.Response Implements IAdministrationService.EndSaveBankAccountUse
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Bank Account "

        ''' <summary>
        ''' The nested Request and Response types of DeleteBankAccount are the message contract for
        ''' this call. The method adds no validation of its own, so whatever request object it
        ''' receives, including Nothing, goes straight to Execute.
        ''' </summary>
        Function DeleteBankAccount(
                    request As DeleteBankAccount.Request) As DeleteBankAccount.Response Implements IAdministrationService.DeleteBankAccount
            ' The reflected name here is "DeleteBankAccount", which matches the interface member
            ' named in the Implements clause. The operation name, request type and response type
            ' therefore all refer to the same operation.
            Return Me.Execute(Of DeleteBankAccount.Request, DeleteBankAccount.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden from completion lists like every Begin member in this class, so editors steer
        ''' callers toward DeleteBankAccount.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginDeleteBankAccount(
                    request As DeleteBankAccount.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteBankAccount
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndDeleteBankAccount(e As IAsyncResult) As DeleteBankAccount.Response Implements IAdministrationService.EndDeleteBankAccount
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Bank Account Company Lnk "

        ''' <summary>
        ''' This shares the "Bank Account Company Lnk" region label with the Begin/End save pair
        ''' near the top. Regions are only editor folding markers, so the repeated label has no
        ''' effect on compilation or behaviour.
        ''' </summary>
        Function DeleteBankAccountCompanyLnk(
                    request As DeleteBankAccountCompanyLnk.Request) As DeleteBankAccountCompanyLnk.Response Implements IAdministrationService.DeleteBankAccountCompanyLnk
            ' Both generic arguments come from DeleteBankAccountCompanyLnk, and the reflected name
            ' is "DeleteBankAccountCompanyLnk". Changing the method name, or one generic argument
            ' without the other, would put the name, request type and response type out of step.
            Return Me.Execute(Of DeleteBankAccountCompanyLnk.Request, DeleteBankAccountCompanyLnk.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginDeleteBankAccountCompanyLnk(
                    request As DeleteBankAccountCompanyLnk.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteBankAccountCompanyLnk
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Takes the IAsyncResult from BeginDeleteBankAccountCompanyLnk. Both members throw, so
        ''' this asynchronous route never produces a response.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndDeleteBankAccountCompanyLnk(e As IAsyncResult) As DeleteBankAccountCompanyLnk.Response Implements IAdministrationService.EndDeleteBankAccountCompanyLnk
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Bank Account Company Lnk Use "

        ''' <summary>
        ''' Forwards the DeleteBankAccountCompanyLnkUse request the same way the plain link delete
        ''' above forwards its own. The two are separate operations with separate message types and
        ''' separate reflected names.
        ''' </summary>
        Function DeleteBankAccountCompanyLnkUse(
                    request As DeleteBankAccountCompanyLnkUse.Request) As DeleteBankAccountCompanyLnkUse.Response Implements IAdministrationService.DeleteBankAccountCompanyLnkUse
            ' Name resolves to "DeleteBankAccountCompanyLnkUse". Execute's return value becomes
            ' this method's result directly, with no null check or transformation here.
            Return Me.Execute(Of DeleteBankAccountCompanyLnkUse.Request, DeleteBankAccountCompanyLnkUse.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginDeleteBankAccountCompanyLnkUse(
                    request As DeleteBankAccountCompanyLnkUse.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteBankAccountCompanyLnkUse
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndDeleteBankAccountCompanyLnkUse(e As IAsyncResult) As DeleteBankAccountCompanyLnkUse.Response Implements IAdministrationService.EndDeleteBankAccountCompanyLnkUse
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Lockbox Address Company State Lob Lnk "

        ''' <summary>
        ''' This member is declared Public explicitly. Unmarked Function members in a Visual Basic
        ''' class are also Public, so the explicit and unmarked styles in this file expose the same
        ''' surface.
        ''' </summary>
        Public Function DeleteLockboxAddressCompanyStateLobLnk(request As DeleteLockboxAddressCompanyStateLobLnk.Request) As DeleteLockboxAddressCompanyStateLobLnk.Response Implements IAdministrationService.DeleteLockboxAddressCompanyStateLobLnk
            ' The reflected name is the full "DeleteLockboxAddressCompanyStateLobLnk". The
            ' request, response and name all come from that single identifier.
            Return Me.Execute(Of DeleteLockboxAddressCompanyStateLobLnk.Request, DeleteLockboxAddressCompanyStateLobLnk.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The whole Begin signature is on one line here, but it is the same three-argument
        ''' asynchronous shape as the multi-line versions elsewhere.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginDeleteLockboxAddressCompanyStateLobLnk(request As DeleteLockboxAddressCompanyStateLobLnk.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteLockboxAddressCompanyStateLobLnk
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndDeleteLockboxAddressCompanyStateLobLnk(e As IAsyncResult) As DeleteLockboxAddressCompanyStateLobLnk.Response Implements IAdministrationService.EndDeleteLockboxAddressCompanyStateLobLnk
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Lockbox Address "

        ''' <summary>
        ''' Deletes a lockbox address by passing its request to Execute. Nothing in this class
        ''' orders this call against DeleteLockboxAddressCompanyStateLobLnk, so any required
        ''' sequence between the two deletes is the caller's responsibility.
        ''' </summary>
        Public Function DeleteLockboxAddress(request As DeleteLockboxAddress.Request) As DeleteLockboxAddress.Response Implements IAdministrationService.DeleteLockboxAddress
            ' GetCurrentMethod().Name yields "DeleteLockboxAddress", the operation name Execute
            ' receives alongside the request.
            Return Me.Execute(Of DeleteLockboxAddress.Request, DeleteLockboxAddress.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginDeleteLockboxAddress(request As DeleteLockboxAddress.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteLockboxAddress
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndDeleteLockboxAddress(e As IAsyncResult) As DeleteLockboxAddress.Response Implements IAdministrationService.EndDeleteLockboxAddress
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Bank Account Lockbox Address Lnk "

        ''' <summary>
        ''' Saves the link between a bank account and a lockbox address. The method has no local
        ''' logic, so its behaviour depends entirely on Execute and on the request contents.
        ''' </summary>
        Public Function SaveBankAccountLockboxAddressLnk(request As SaveBankAccountLockboxAddressLnk.Request) As SaveBankAccountLockboxAddressLnk.Response Implements IAdministrationService.SaveBankAccountLockboxAddressLnk
            ' The reflected name is "SaveBankAccountLockboxAddressLnk". Execute is generic over
            ' the request and response types, so the compiler checks that the returned value is a
            ' SaveBankAccountLockboxAddressLnk.Response.
            Return Me.Execute(Of SaveBankAccountLockboxAddressLnk.Request, SaveBankAccountLockboxAddressLnk.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveBankAccountLockboxAddressLnk(request As SaveBankAccountLockboxAddressLnk.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveBankAccountLockboxAddressLnk
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Accepts the IAsyncResult from BeginSaveBankAccountLockboxAddressLnk. Both raise
        ''' NotImplementedException, so lockbox link saves go only through the synchronous member.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveBankAccountLockboxAddressLnk(e As IAsyncResult) As SaveBankAccountLockboxAddressLnk.Response Implements IAdministrationService.EndSaveBankAccountLockboxAddressLnk
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Bank Accounts "

        ''' <summary>
        ''' Loads every bank account. Execute's response is returned as is, and this method neither
        ''' filters, caches nor copies the result.
        ''' </summary>
        Function LoadAllBankAccounts(
                    request As LoadAllBankAccounts.Request) As LoadAllBankAccounts.Response Implements IAdministrationService.LoadAllBankAccounts
            ' The name passed is "LoadAllBankAccounts". This method keeps no per-call state, so
            ' repeated calls each go through Execute afresh.
            Return Me.Execute(Of LoadAllBankAccounts.Request, LoadAllBankAccounts.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginLoadAllBankAccounts(
                    request As LoadAllBankAccounts.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadAllBankAccounts
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndLoadAllBankAccounts(e As IAsyncResult) As LoadAllBankAccounts.Response Implements IAdministrationService.EndLoadAllBankAccounts
            Throw New NotImplementedException()
        End Function


#End Region

#Region " Branch "

        ''' <summary>
        ''' Loads all branches through Execute. This is the read counterpart of SaveBranch and
        ''' DeleteBranch in this region, but none of the three calls another.
        ''' </summary>
        Function LoadAllBranches(
                    request As LoadAllBranches.Request) As LoadAllBranches.Response Implements IAdministrationService.LoadAllBranches
            ' GetCurrentMethod().Name gives "LoadAllBranches" for Execute.
            Return Me.Execute(Of LoadAllBranches.Request, LoadAllBranches.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginLoadAllBranches(
                    request As LoadAllBranches.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadAllBranches
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndLoadAllBranches(e As IAsyncResult) As LoadAllBranches.Response Implements IAdministrationService.EndLoadAllBranches
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Saves a branch. The call below is spread over several lines using Visual Basic's
        ''' implicit line continuation after the opening parenthesis and each comma, so the layout
        ''' does not change the arguments.
        ''' </summary>
        Function SaveBranch(
                    request As SaveBranch.Request) As SaveBranch.Response Implements IAdministrationService.SaveBranch
            ' Execute receives the request first and "SaveBranch" second, in the same argument
            ' order as the single-line forwards above.
            Return Me.Execute(Of SaveBranch.Request, SaveBranch.Response)(
                request,
                System.Reflection.MethodBase.GetCurrentMethod().Name
            )
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginSaveBranch(
                    request As SaveBranch.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveBranch
            ' Raised unconditionally, so an asynchronous SaveBranch call fails before Execute is
            ' reached.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndSaveBranch(e As IAsyncResult) As SaveBranch.Response Implements IAdministrationService.EndSaveBranch
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Deletes a branch. This class offers no can-delete check for branches, unlike the
        ''' CanDeleteCompany operation further down.
        ''' </summary>
        Function DeleteBranch(
                    request As DeleteBranch.Request) As DeleteBranch.Response Implements IAdministrationService.DeleteBranch
            ' The reflected operation name is "DeleteBranch".
            Return Me.Execute(Of DeleteBranch.Request, DeleteBranch.Response)(
                request,
                System.Reflection.MethodBase.GetCurrentMethod().Name
            )
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginDeleteBranch(
                    request As DeleteBranch.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteBranch
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndDeleteBranch(e As IAsyncResult) As DeleteBranch.Response Implements IAdministrationService.EndDeleteBranch
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Company "

        ''' <summary>
        ''' Loads all companies through Execute using the singular-named LoadAllCompany message. The
        ''' reflected string is that exact identifier, "LoadAllCompany".
        ''' </summary>
        Function LoadAllCompany(
                    request As LoadAllCompany.Request) As LoadAllCompany.Response Implements IAdministrationService.LoadAllCompany
            ' Execute's return value is passed back directly as a LoadAllCompany.Response.
            Return Me.Execute(Of LoadAllCompany.Request, LoadAllCompany.Response)(
                request,
                System.Reflection.MethodBase.GetCurrentMethod().Name
            )
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginLoadAllCompany(
                    request As LoadAllCompany.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadAllCompany
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndLoadAllCompany(e As IAsyncResult) As LoadAllCompany.Response Implements IAdministrationService.EndLoadAllCompany
            Throw New NotImplementedException()
        End Function


        ''' <summary>
        ''' Forwards a LoadBillMethodVersion request under the name "LoadBillMethodVersion". Nothing
        ''' here reads or changes the request before it is sent.
        ''' </summary>
        Function LoadBillMethodVersion(
                    request As LoadBillMethodVersion.Request) As LoadBillMethodVersion.Response Implements IAdministrationService.LoadBillMethodVersion
            Return Me.Execute(Of LoadBillMethodVersion.Request, LoadBillMethodVersion.Response)(
                request,
                System.Reflection.MethodBase.GetCurrentMethod().Name
            )
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginLoadBillMethodVersion(
                    request As LoadBillMethodVersion.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadBillMethodVersion
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndLoadBillMethodVersion(e As IAsyncResult) As LoadBillMethodVersion.Response Implements IAdministrationService.EndLoadBillMethodVersion
            Throw New NotImplementedException()
        End Function


        ''' <summary>
        ''' Loads company settings. The reflected name is the plural "LoadCompanySettings", while
        ''' the matching save below is the singular "SaveCompanySetting". Each method sends its own
        ''' exact identifier.
        ''' </summary>
        Function LoadCompanySettings(
                    request As LoadCompanySettings.Request) As LoadCompanySettings.Response Implements IAdministrationService.LoadCompanySettings
            Return Me.Execute(Of LoadCompanySettings.Request, LoadCompanySettings.Response)(
                request,
                System.Reflection.MethodBase.GetCurrentMethod().Name
            )
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginLoadCompanySettings(
                    request As LoadCompanySettings.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadCompanySettings
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndLoadCompanySettings(e As IAsyncResult) As LoadCompanySettings.Response Implements IAdministrationService.EndLoadCompanySettings
            Throw New NotImplementedException()
        End Function


        ''' <summary>
        ''' The reflected string is "SaveCompanySetting". Renaming it to match the plural load above
        ''' would change the name Execute receives, even though the Implements clause would still
        ''' bind correctly.
        ''' </summary>
        Function SaveCompanySetting(
                    request As SaveCompanySetting.Request) As SaveCompanySetting.Response Implements IAdministrationService.SaveCompanySetting
            Return Me.Execute(Of SaveCompanySetting.Request, SaveCompanySetting.Response)(
                request,
                System.Reflection.MethodBase.GetCurrentMethod().Name
            )
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginSaveCompanySetting(
                    request As SaveCompanySetting.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveCompanySetting
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndSaveCompanySetting(e As IAsyncResult) As SaveCompanySetting.Response Implements IAdministrationService.EndSaveCompanySetting
            Throw New NotImplementedException()
        End Function


        ''' <summary>
        ''' Saves a company-settings-to-company link, reported to Execute as
        ''' "SaveCompanySettingsCompanyLink". It is separate from SaveCompanySetting, which saves
        ''' the setting itself.
        ''' </summary>
        Function SaveCompanySettingsCompanyLink(
                    request As SaveCompanySettingsCompanyLink.Request) As SaveCompanySettingsCompanyLink.Response Implements IAdministrationService.SaveCompanySettingsCompanyLink
            Return Me.Execute(Of SaveCompanySettingsCompanyLink.Request, SaveCompanySettingsCompanyLink.Response)(
                request,
                System.Reflection.MethodBase.GetCurrentMethod().Name
            )
        End Function

        ''' <summary>
        ''' Hidden asynchronous counterpart of SaveCompanySettingsCompanyLink. Use the synchronous
        ''' member above instead.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginSaveCompanySettingsCompanyLink(
                    request As SaveCompanySettingsCompanyLink.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveCompanySettingsCompanyLink
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndSaveCompanySettingsCompanyLink(e As IAsyncResult) As SaveCompanySettingsCompanyLink.Response Implements IAdministrationService.EndSaveCompanySettingsCompanyLink
            Throw New NotImplementedException()
        End Function


        ''' <summary>
        ''' Deletes the link saved by SaveCompanySettingsCompanyLink, with its own message types and
        ''' the reflected name "DeleteCompanySettingsCompanyLink".
        ''' </summary>
        Function DeleteCompanySettingsCompanyLink(
                    request As DeleteCompanySettingsCompanyLink.Request) As DeleteCompanySettingsCompanyLink.Response Implements IAdministrationService.DeleteCompanySettingsCompanyLink
            Return Me.Execute(Of DeleteCompanySettingsCompanyLink.Request, DeleteCompanySettingsCompanyLink.Response)(
                request,
                System.Reflection.MethodBase.GetCurrentMethod().Name
            )
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginDeleteCompanySettingsCompanyLink(
                    request As DeleteCompanySettingsCompanyLink.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteCompanySettingsCompanyLink
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndDeleteCompanySettingsCompanyLink(e As IAsyncResult) As DeleteCompanySettingsCompanyLink.Response Implements IAdministrationService.EndDeleteCompanySettingsCompanyLink
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Deletes a company. This method does not call CanDeleteCompany first, so any
        ''' check-then-delete order is up to the caller.
        ''' </summary>
        Function DeleteCompany(
                    request As DeleteCompany.Request) As DeleteCompany.Response Implements IAdministrationService.DeleteCompany
            ' GetCurrentMethod().Name resolves to "DeleteCompany", and Execute's response is
            ' returned unchanged.
            Return Me.Execute(Of DeleteCompany.Request, DeleteCompany.Response)(
                request,
                System.Reflection.MethodBase.GetCurrentMethod().Name
            )
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginDeleteCompany(
                    request As DeleteCompany.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteCompany
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndDeleteCompany(e As IAsyncResult) As DeleteCompany.Response Implements IAdministrationService.EndDeleteCompany
            Throw New NotImplementedException()
        End Function


        ''' <summary>
        ''' Asks whether a company can be deleted and returns the answer in a
        ''' CanDeleteCompany.Response. It is a separate round trip through Execute from
        ''' DeleteCompany, so nothing here keeps the answer and the later delete tied together.
        ''' </summary>
        Function CanDeleteCompany(
                    request As CanDeleteCompany.Request) As CanDeleteCompany.Response Implements IAdministrationService.CanDeleteCompany
            ' The operation name sent is "CanDeleteCompany".
            Return Me.Execute(Of CanDeleteCompany.Request, CanDeleteCompany.Response)(
                request,
                System.Reflection.MethodBase.GetCurrentMethod().Name
            )
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginCanDeleteCompany(
                    request As CanDeleteCompany.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginCanDeleteCompany
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndCanDeleteCompany(e As IAsyncResult) As CanDeleteCompany.Response Implements IAdministrationService.EndCanDeleteCompany
            Throw New NotImplementedException()
        End Function


        ''' <summary>
        ''' Deletes a policy term version through Execute under the name "DeletePolicyTermVersion".
        ''' It sits in the Company region, but its code is identical in form to every other forward.
        ''' </summary>
        Function DeletePolicyTermVersion(
                    request As DeletePolicyTermVersion.Request) As DeletePolicyTermVersion.Response Implements IAdministrationService.DeletePolicyTermVersion
            Return Me.Execute(Of DeletePolicyTermVersion.Request, DeletePolicyTermVersion.Response)(
                request,
                System.Reflection.MethodBase.GetCurrentMethod().Name
            )
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginDeletePolicyTermVersion(
                    request As DeletePolicyTermVersion.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeletePolicyTermVersion
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndDeletePolicyTermVersion(e As IAsyncResult) As DeletePolicyTermVersion.Response Implements IAdministrationService.EndDeletePolicyTermVersion
            Throw New NotImplementedException()
        End Function


        ''' <summary>
        ''' Loads a company name. The request is passed to Execute without any lookup or caching in
        ''' this method.
        ''' </summary>
        Function LoadCompanyName(
                    request As LoadCompanyName.Request) As LoadCompanyName.Response Implements IAdministrationService.LoadCompanyName
            ' The reflected string here is "LoadCompanyName".
            Return Me.Execute(Of LoadCompanyName.Request, LoadCompanyName.Response)(
                request,
                System.Reflection.MethodBase.GetCurrentMethod().Name
            )
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginLoadCompanyName(
                    request As LoadCompanyName.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadCompanyName
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndLoadCompanyName(e As IAsyncResult) As LoadCompanyName.Response Implements IAdministrationService.EndLoadCompanyName
            Throw New NotImplementedException()
        End Function


        ''' <summary>
        ''' Forwards LoadEntity. What the response holds is decided by Execute and the LoadEntity
        ''' message types, not by this method.
        ''' </summary>
        Function LoadEntity(
                    request As LoadEntity.Request) As LoadEntity.Response Implements IAdministrationService.LoadEntity
            Return Me.Execute(Of LoadEntity.Request, LoadEntity.Response)(
                request,
                System.Reflection.MethodBase.GetCurrentMethod().Name
            )
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginLoadEntity(
                    request As LoadEntity.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadEntity
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndLoadEntity(e As IAsyncResult) As LoadEntity.Response Implements IAdministrationService.EndLoadEntity
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Loads a single company under the name "LoadIndividualCompany", alongside LoadAllCompany,
        ''' which loads the full set.
        ''' </summary>
        Function LoadIndividualCompany(
                    request As LoadIndividualCompany.Request) As LoadIndividualCompany.Response Implements IAdministrationService.LoadIndividualCompany
            Return Me.Execute(Of LoadIndividualCompany.Request, LoadIndividualCompany.Response)(
                request,
                System.Reflection.MethodBase.GetCurrentMethod().Name
            )
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginLoadIndividualCompany(
                    request As LoadIndividualCompany.Request,
                    callback As AsyncCallback,
                    [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadIndividualCompany
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndLoadIndividualCompany(e As IAsyncResult) As LoadIndividualCompany.Response Implements IAdministrationService.EndLoadIndividualCompany
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Loads per-company state data, sent to Execute as "LoadStatePerCompany".
        ''' </summary>
        Function LoadStatePerCompany(
                    request As LoadStatePerCompany.Request) As LoadStatePerCompany.Response Implements IAdministrationService.LoadStatePerCompany
            Return Me.Execute(Of LoadStatePerCompany.Request, LoadStatePerCompany.Response)(
                request,
                System.Reflection.MethodBase.GetCurrentMethod().Name
            )
        End Function

        ''' <summary>
        ''' Single-line Begin signature with the same hidden, three-argument asynchronous shape as
        ''' the others in this class.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginLoadStatePerCompany(request As LoadStatePerCompany.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadStatePerCompany
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Last member of the class. Like every End method here, it takes an IAsyncResult that no
        ''' Begin call in this class can produce, and it throws.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndLoadStatePerCompany(e As IAsyncResult) As LoadStatePerCompany.Response Implements IAdministrationService.EndLoadStatePerCompany
            Throw New NotImplementedException()
        End Function

#End Region

    End Class


End Namespace
