Imports System.ServiceModel

Namespace Global.Diamond.Common.Services.Interfaces
    ''' <summary>
    ''' The AdministrationService contract: the operations that AdministrationServiceProxy implements. An operation with a
    ''' Begin and an End method is also offered in the asynchronous form.
    ''' </summary>
    <DataContractFormat()>
    <ServiceContract()>
    Public Interface IAdministrationService
        Inherits IServiceBaseWithIDisposable

        ''' <summary>
        ''' Blocking form of the operation: the caller waits here until the service sends the
        ''' Response back. With DataContractFormat on the interface, both messages go through the
        ''' DataContractSerializer, and the operation name, and so the action, comes from this
        ''' method's name.
        ''' </summary>
        <OperationContract()>
        Function AddAgencyPayPlanLink(ByVal request As Messages.AdministrationService.AddAgencyPayPlanLink.Request) As Messages.AdministrationService.AddAgencyPayPlanLink.Response

        ''' <summary>
        ''' Asynchronous start of the same contract operation: WCF strips the Begin prefix, so it
        ''' shares AddAgencyPayPlanLink's name and action. It returns at once; callback runs when
        ''' the reply arrives, and [object], bracketed because Object is a keyword, comes back as
        ''' the result's AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAddAgencyPayPlanLink(ByVal request As Messages.AdministrationService.AddAgencyPayPlanLink.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Has no attribute because WCF finds it by the End prefix plus the Begin method's suffix;
        ''' misnaming it makes WCF reject the contract. Call it once with the IAsyncResult from
        ''' BeginAddAgencyPayPlanLink; it blocks until the reply is in and throws any failure of the
        ''' call.
        ''' </summary>
        Function EndAddAgencyPayPlanLink(ByVal e As IAsyncResult) As Messages.AdministrationService.AddAgencyPayPlanLink.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation, and one action, with the Begin/End pair
        ''' that follows.
        ''' </summary>
        <OperationContract()>
        Function AddAuthorityTemplateAuthority(ByVal request As Messages.AdministrationService.AddAuthorityTemplateAuthority.Request) As Messages.AdministrationService.AddAuthorityTemplateAuthority.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in, and [object] comes
        ''' back as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAddAuthorityTemplateAuthority(ByVal request As Messages.AdministrationService.AddAuthorityTemplateAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginAddAuthorityTemplateAuthority's IAsyncResult; it blocks until the
        ''' reply is in and throws any failure of the call.
        ''' </summary>
        Function EndAddAuthorityTemplateAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.AddAuthorityTemplateAuthority.Response

        ''' <summary>
        ''' The caller's thread waits here for the Response; the pair below reaches the same
        ''' operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function AddAuthorityTemplatesToSecurityGroup(ByVal request As Messages.AdministrationService.AddAuthorityTemplatesToSecurityGroup.Request) As Messages.AdministrationService.AddAuthorityTemplatesToSecurityGroup.Response

        ''' <summary>
        ''' Non-blocking start of AddAuthorityTemplatesToSecurityGroup; AsyncPattern needs the
        ''' trailing AsyncCallback and Object parameters and the IAsyncResult return.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAddAuthorityTemplatesToSecurityGroup(ByVal request As Messages.AdministrationService.AddAuthorityTemplatesToSecurityGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name, not by attribute; renaming it apart from its Begin method makes WCF
        ''' reject the contract.
        ''' </summary>
        Function EndAddAuthorityTemplatesToSecurityGroup(ByVal e As IAsyncResult) As Messages.AdministrationService.AddAuthorityTemplatesToSecurityGroup.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods and breaks clients
        ''' built against the old action.
        ''' </summary>
        <OperationContract()>
        Function AddAuthorityToAllUsersInUserType(ByVal request As Messages.AdministrationService.AddAuthorityToAllUsersInUserType.Request) As Messages.AdministrationService.AddAuthorityToAllUsersInUserType.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndAddAuthorityToAllUsersInUserType to
        ''' read the Response.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAddAuthorityToAllUsersInUserType(ByVal request As Messages.AdministrationService.AddAuthorityToAllUsersInUserType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Returns the same Response type as the blocking form, which the two forms of one
        ''' operation must share.
        ''' </summary>
        Function EndAddAuthorityToAllUsersInUserType(ByVal e As IAsyncResult) As Messages.AdministrationService.AddAuthorityToAllUsersInUserType.Response

        ''' <summary>
        ''' Synchronous entry to the operation; its Request and Response types must stay the ones
        ''' the Begin and End methods use.
        ''' </summary>
        <OperationContract()>
        Function AddAuthorityToUserOrUserType(ByVal request As Messages.AdministrationService.AddAuthorityToUserOrUserType.Request) As Messages.AdministrationService.AddAuthorityToUserOrUserType.Response

        ''' <summary>
        ''' Returns at once; the callback, if given, runs when the service has replied, and [object]
        ''' is handed back as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAddAuthorityToUserOrUserType(ByVal request As Messages.AdministrationService.AddAuthorityToUserOrUserType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once per Begin; it blocks if the reply is still on its way and rethrows errors of
        ''' the call.
        ''' </summary>
        Function EndAddAuthorityToUserOrUserType(ByVal e As IAsyncResult) As Messages.AdministrationService.AddAuthorityToUserOrUserType.Response

        ''' <summary>
        ''' Waits for the service's reply; the Begin/End methods below are the non-blocking route to
        ''' the same operation.
        ''' </summary>
        <OperationContract()>
        Function AddCompaniesToSecurityGroup(ByVal request As Messages.AdministrationService.AddCompaniesToSecurityGroup.Request) As Messages.AdministrationService.AddCompaniesToSecurityGroup.Response

        ''' <summary>
        ''' Non-blocking start of AddCompaniesToSecurityGroup; the IAsyncResult it returns is the
        ''' only handle to the pending reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAddCompaniesToSecurityGroup(ByVal request As Messages.AdministrationService.AddCompaniesToSecurityGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginAddCompaniesToSecurityGroup; the Response and any
        ''' failure surface only here.
        ''' </summary>
        Function EndAddCompaniesToSecurityGroup(ByVal e As IAsyncResult) As Messages.AdministrationService.AddCompaniesToSecurityGroup.Response

        ''' <summary>
        ''' Blocking call; the Begin/End pair below maps onto this same operation name once WCF
        ''' drops the prefixes.
        ''' </summary>
        <OperationContract()>
        Function AddSelectedProducer(ByVal request As Messages.AdministrationService.AddSelectedProducer.Request) As Messages.AdministrationService.AddSelectedProducer.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in, and [object] comes
        ''' back as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAddSelectedProducer(ByVal request As Messages.AdministrationService.AddSelectedProducer.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with BeginAddSelectedProducer by name; call it once to collect the
        ''' Response.
        ''' </summary>
        Function EndAddSelectedProducer(ByVal e As IAsyncResult) As Messages.AdministrationService.AddSelectedProducer.Response

        ''' <summary>
        ''' The caller waits for the Response; the asynchronous pair below shares this operation's
        ''' action.
        ''' </summary>
        <OperationContract()>
        Function AddUserCategorysToSecurityGroup(ByVal request As Messages.AdministrationService.AddUserCategorysToSecurityGroup.Request) As Messages.AdministrationService.AddUserCategorysToSecurityGroup.Response

        ''' <summary>
        ''' Non-blocking start; AsyncPattern demands exactly these trailing AsyncCallback and Object
        ''' parameters and an IAsyncResult return.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAddUserCategorysToSecurityGroup(ByVal request As Messages.AdministrationService.AddUserCategorysToSecurityGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in if called early; throws any failure of the call.
        ''' </summary>
        Function EndAddUserCategorysToSecurityGroup(ByVal e As IAsyncResult) As Messages.AdministrationService.AddUserCategorysToSecurityGroup.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its Begin/End pair alike.
        ''' </summary>
        <OperationContract()>
        Function AddUsersAuthority(ByVal request As Messages.AdministrationService.AddUsersAuthority.Request) As Messages.AdministrationService.AddUsersAuthority.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndAddUsersAuthority to read the
        ''' Response.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAddUsersAuthority(ByVal request As Messages.AdministrationService.AddUsersAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by its End prefix; its Response type must match the blocking AddUsersAuthority.
        ''' </summary>
        Function EndAddUsersAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.AddUsersAuthority.Response

        ''' <summary>
        ''' Synchronous entry to the operation; the Begin and End methods below must keep the same
        ''' Request and Response types.
        ''' </summary>
        <OperationContract()>
        Function AddUsersToSecurityGroup(ByVal request As Messages.AdministrationService.AddUsersToSecurityGroup.Request) As Messages.AdministrationService.AddUsersToSecurityGroup.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAddUsersToSecurityGroup(ByVal request As Messages.AdministrationService.AddUsersToSecurityGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginAddUsersToSecurityGroup's IAsyncResult to get the Response or the
        ''' call's error.
        ''' </summary>
        Function EndAddUsersToSecurityGroup(ByVal e As IAsyncResult) As Messages.AdministrationService.AddUsersToSecurityGroup.Response

        ''' <summary>
        ''' Waits for the reply; the pair below reaches the same operation without tying up the
        ''' caller.
        ''' </summary>
        <OperationContract()>
        Function AddUserTypeAuthority(ByVal request As Messages.AdministrationService.AddUserTypeAuthority.Request) As Messages.AdministrationService.AddUserTypeAuthority.Response

        ''' <summary>
        ''' Non-blocking start of AddUserTypeAuthority; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAddUserTypeAuthority(ByVal request As Messages.AdministrationService.AddUserTypeAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract when it
        ''' loads it.
        ''' </summary>
        Function EndAddUserTypeAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.AddUserTypeAuthority.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it, so callers wait for
        ''' the Response.
        ''' </summary>
        <OperationContract()>
        Function AddWorkflowQueuesToSecurityGroup(ByVal request As Messages.AdministrationService.AddWorkflowQueuesToSecurityGroup.Request) As Messages.AdministrationService.AddWorkflowQueuesToSecurityGroup.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation, and one action, with the Begin/End pair
        ''' that follows.
        ''' </summary>
        <OperationContract()>
        Function AgencyLobNonRenewStatus(ByVal request As Messages.AdministrationService.AgencyLobNonRenewStatus.Request) As Messages.AdministrationService.AgencyLobNonRenewStatus.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in, and [object] comes
        ''' back as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAgencyLobNonRenewStatus(ByVal request As Messages.AdministrationService.AgencyLobNonRenewStatus.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginAgencyLobNonRenewStatus's IAsyncResult; it blocks until the reply is
        ''' in.
        ''' </summary>
        Function EndAgencyLobNonRenewStatus(ByVal e As IAsyncResult) As Messages.AdministrationService.AgencyLobNonRenewStatus.Response

        ''' <summary>
        ''' The caller's thread waits for the Response here; the pair below is the non-blocking
        ''' route to the same operation.
        ''' </summary>
        <OperationContract()>
        Function CanDeleteCompany(ByVal request As Messages.AdministrationService.CanDeleteCompany.Request) As Messages.AdministrationService.CanDeleteCompany.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndCanDeleteCompany to read the
        ''' Response.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCanDeleteCompany(ByVal request As Messages.AdministrationService.CanDeleteCompany.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name, not attribute; the Response and any call failure appear only when this is
        ''' called.
        ''' </summary>
        Function EndCanDeleteCompany(ByVal e As IAsyncResult) As Messages.AdministrationService.CanDeleteCompany.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods and breaks callers
        ''' using the old action.
        ''' </summary>
        <OperationContract()>
        Function CheckForPrimaryContact(ByVal request As Messages.AdministrationService.CheckForPrimaryContact.Request) As Messages.AdministrationService.CheckForPrimaryContact.Response

        ''' <summary>
        ''' Non-blocking start of CheckForPrimaryContact; the trailing parameters are what
        ''' AsyncPattern requires.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCheckForPrimaryContact(ByVal request As Messages.AdministrationService.CheckForPrimaryContact.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Returns the same Response type as CheckForPrimaryContact, as the two forms of one
        ''' operation must.
        ''' </summary>
        Function EndCheckForPrimaryContact(ByVal e As IAsyncResult) As Messages.AdministrationService.CheckForPrimaryContact.Response

        ''' <summary>
        ''' Synchronous entry to the operation; its message types must stay in step with the Begin
        ''' and End methods.
        ''' </summary>
        <OperationContract()>
        Function CheckForValidInstalls(ByVal request As Messages.AdministrationService.CheckForValidInstalls.Request) As Messages.AdministrationService.CheckForValidInstalls.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies, and [object] is handed back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCheckForValidInstalls(ByVal request As Messages.AdministrationService.CheckForValidInstalls.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once per Begin; it blocks if the reply is still pending and rethrows errors of the
        ''' call.
        ''' </summary>
        Function EndCheckForValidInstalls(ByVal e As IAsyncResult) As Messages.AdministrationService.CheckForValidInstalls.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this call on its own thread.
        ''' </summary>
        <OperationContract()>
        Function CopyUserAuthorities(ByVal request As Messages.AdministrationService.CopyUserAuthorities.Request) As Messages.AdministrationService.CopyUserAuthorities.Response

        ''' <summary>
        ''' Waits for the service's reply; the Begin/End methods below reach the same operation
        ''' without waiting.
        ''' </summary>
        <OperationContract()>
        Function DeleteAgency(ByVal request As Messages.AdministrationService.DeleteAgency.Request) As Messages.AdministrationService.DeleteAgency.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteAgency(ByVal request As Messages.AdministrationService.DeleteAgency.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginDeleteAgency; the Response or the failure surfaces here.
        ''' </summary>
        Function EndDeleteAgency(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteAgency.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name is the operation name and
        ''' fixes the action.
        ''' </summary>
        <OperationContract()>
        Function DeleteAgencyCommission(ByVal request As Messages.AdministrationService.DeleteAgencyCommission.Request) As Messages.AdministrationService.DeleteAgencyCommission.Response

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function DeleteAgencyCommissionDetail(ByVal request As Messages.AdministrationService.DeleteAgencyCommissionDetail.Request) As Messages.AdministrationService.DeleteAgencyCommissionDetail.Response

        ''' <summary>
        ''' Blocking call; shares its operation and action with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function DeleteAgencyCommissionDetailType(ByVal request As Messages.AdministrationService.DeleteAgencyCommissionDetailType.Request) As Messages.AdministrationService.DeleteAgencyCommissionDetailType.Response

        ''' <summary>
        ''' Non-blocking start of DeleteAgencyCommissionDetailType; AsyncPattern needs the
        ''' AsyncCallback, Object and IAsyncResult shape.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteAgencyCommissionDetailType(ByVal request As Messages.AdministrationService.DeleteAgencyCommissionDetailType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with its Begin method by name; call it once to collect the Response.
        ''' </summary>
        Function EndDeleteAgencyCommissionDetailType(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteAgencyCommissionDetailType.Response

        ''' <summary>
        ''' The caller waits for the Response; the pair below reaches the same operation
        ''' asynchronously.
        ''' </summary>
        <OperationContract()>
        Function DeleteAgencyCustomData(ByVal request As Messages.AdministrationService.DeleteAgencyCustomData.Request) As Messages.AdministrationService.DeleteAgencyCustomData.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndDeleteAgencyCustomData.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteAgencyCustomData(ByVal request As Messages.AdministrationService.DeleteAgencyCustomData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in if called early; throws any failure of the call.
        ''' </summary>
        Function EndDeleteAgencyCustomData(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteAgencyCustomData.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its Begin/End pair.
        ''' </summary>
        <OperationContract()>
        Function DeleteAgencyPayPlanLink(ByVal request As Messages.AdministrationService.DeleteAgencyPayPlanLink.Request) As Messages.AdministrationService.DeleteAgencyPayPlanLink.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteAgencyPayPlanLink(ByVal request As Messages.AdministrationService.DeleteAgencyPayPlanLink.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by its End prefix; its Response type must match the blocking
        ''' DeleteAgencyPayPlanLink.
        ''' </summary>
        Function EndDeleteAgencyPayPlanLink(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteAgencyPayPlanLink.Response

        ''' <summary>
        ''' Synchronous entry; the asynchronous methods below must keep the same Request and
        ''' Response types.
        ''' </summary>
        <OperationContract()>
        Function DeleteAgencyProducer(ByVal request As Messages.AdministrationService.DeleteAgencyProducer.Request) As Messages.AdministrationService.DeleteAgencyProducer.Response

        ''' <summary>
        ''' Non-blocking start of DeleteAgencyProducer; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteAgencyProducer(ByVal request As Messages.AdministrationService.DeleteAgencyProducer.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginDeleteAgencyProducer's IAsyncResult to get the Response.
        ''' </summary>
        Function EndDeleteAgencyProducer(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteAgencyProducer.Response

        ''' <summary>
        ''' Waits for the reply; the Begin/End pair below is the non-blocking route to the same
        ''' action.
        ''' </summary>
        <OperationContract()>
        Function DeleteAgencyProfile(ByVal request As Messages.AdministrationService.DeleteAgencyProfile.Request) As Messages.AdministrationService.DeleteAgencyProfile.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in, and [object] comes
        ''' back as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteAgencyProfile(ByVal request As Messages.AdministrationService.DeleteAgencyProfile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndDeleteAgencyProfile(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteAgencyProfile.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the Begin/End pair that follows.
        ''' </summary>
        <OperationContract()>
        Function DeleteAgencyReimbursement(ByVal request As Messages.AdministrationService.DeleteAgencyReimbursement.Request) As Messages.AdministrationService.DeleteAgencyReimbursement.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndDeleteAgencyReimbursement to read the
        ''' Response.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteAgencyReimbursement(ByVal request As Messages.AdministrationService.DeleteAgencyReimbursement.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndDeleteAgencyReimbursement(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteAgencyReimbursement.Response

        ''' <summary>
        ''' The caller's thread waits here; the pair below reaches the same operation without
        ''' waiting.
        ''' </summary>
        <OperationContract()>
        Function DeleteAgencySecondaryUnderwriter(ByVal request As Messages.AdministrationService.DeleteAgencySecondaryUnderwriter.Request) As Messages.AdministrationService.DeleteAgencySecondaryUnderwriter.Response

        ''' <summary>
        ''' Non-blocking start of DeleteAgencySecondaryUnderwriter; the IAsyncResult is the only
        ''' handle to the pending reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteAgencySecondaryUnderwriter(ByVal request As Messages.AdministrationService.DeleteAgencySecondaryUnderwriter.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Returns the same Response type as the blocking form, which both forms of one operation
        ''' must share.
        ''' </summary>
        Function EndDeleteAgencySecondaryUnderwriter(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteAgencySecondaryUnderwriter.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods and breaks old callers.
        ''' </summary>
        <OperationContract()>
        Function DeleteAuthorityTemplate(ByVal request As Messages.AdministrationService.DeleteAuthorityTemplate.Request) As Messages.AdministrationService.DeleteAuthorityTemplate.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteAuthorityTemplate(ByVal request As Messages.AdministrationService.DeleteAuthorityTemplate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once per Begin with its IAsyncResult to get the Response or the error.
        ''' </summary>
        Function EndDeleteAuthorityTemplate(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteAuthorityTemplate.Response

        ''' <summary>
        ''' Synchronous entry; its Request and Response types must stay the ones the Begin and End
        ''' methods use.
        ''' </summary>
        <OperationContract()>
        Function DeleteBankAccount(ByVal request As Messages.AdministrationService.DeleteBankAccount.Request) As Messages.AdministrationService.DeleteBankAccount.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; [object] comes back as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteBankAccount(ByVal request As Messages.AdministrationService.DeleteBankAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name, not attribute; the reply surfaces only when this is called.
        ''' </summary>
        Function EndDeleteBankAccount(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteBankAccount.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function DeleteBankAccountCompanyLnk(ByVal request As Messages.AdministrationService.DeleteBankAccountCompanyLnk.Request) As Messages.AdministrationService.DeleteBankAccountCompanyLnk.Response

        ''' <summary>
        ''' Non-blocking start of DeleteBankAccountCompanyLnk; AsyncPattern requires these trailing
        ''' parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteBankAccountCompanyLnk(ByVal request As Messages.AdministrationService.DeleteBankAccountCompanyLnk.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginDeleteBankAccountCompanyLnk; it blocks if the reply is
        ''' pending.
        ''' </summary>
        Function EndDeleteBankAccountCompanyLnk(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteBankAccountCompanyLnk.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function DeleteBankAccountCompanyLnkUse(ByVal request As Messages.AdministrationService.DeleteBankAccountCompanyLnkUse.Request) As Messages.AdministrationService.DeleteBankAccountCompanyLnkUse.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndDeleteBankAccountCompanyLnkUse.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteBankAccountCompanyLnkUse(ByVal request As Messages.AdministrationService.DeleteBankAccountCompanyLnkUse.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with its Begin method by name; call it once.
        ''' </summary>
        Function EndDeleteBankAccountCompanyLnkUse(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteBankAccountCompanyLnkUse.Response

        ''' <summary>
        ''' The caller waits for the Response; the pair below reaches the same operation
        ''' asynchronously.
        ''' </summary>
        <OperationContract()>
        Function DeleteBillingPayplanBillMethodVersion(ByVal request As Messages.AdministrationService.DeleteBillingPayplanBillMethodVersion.Request) As Messages.AdministrationService.DeleteBillingPayplanBillMethodVersion.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteBillingPayplanBillMethodVersion(ByVal request As Messages.AdministrationService.DeleteBillingPayplanBillMethodVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match DeleteBillingPayplanBillMethodVersion's, as both forms
        ''' share one operation.
        ''' </summary>
        Function EndDeleteBillingPayplanBillMethodVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteBillingPayplanBillMethodVersion.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function DeleteBillMethodVersion(ByVal request As Messages.AdministrationService.DeleteBillMethodVersion.Request) As Messages.AdministrationService.DeleteBillMethodVersion.Response

        ''' <summary>
        ''' Non-blocking start of DeleteBillMethodVersion; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteBillMethodVersion(ByVal request As Messages.AdministrationService.DeleteBillMethodVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with the Begin method's IAsyncResult; throws any failure of the call.
        ''' </summary>
        Function EndDeleteBillMethodVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteBillMethodVersion.Response

        ''' <summary>
        ''' Synchronous entry to the operation; its message types must stay in step with the pair
        ''' below.
        ''' </summary>
        <OperationContract()>
        Function DeleteBillToVersion(ByVal request As Messages.AdministrationService.DeleteBillToVersion.Request) As Messages.AdministrationService.DeleteBillToVersion.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; the callback and [object] ride along to the completion.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteBillToVersion(ByVal request As Messages.AdministrationService.DeleteBillToVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in if called early.
        ''' </summary>
        Function EndDeleteBillToVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteBillToVersion.Response

        ''' <summary>
        ''' Waits for the reply; the Begin/End methods below reach the same operation without
        ''' waiting.
        ''' </summary>
        <OperationContract()>
        Function DeleteBranch(ByVal request As Messages.AdministrationService.DeleteBranch.Request) As Messages.AdministrationService.DeleteBranch.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndDeleteBranch to read the Response.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteBranch(ByVal request As Messages.AdministrationService.DeleteBranch.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match BeginDeleteBranch after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndDeleteBranch(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteBranch.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function DeleteCBDUserType(ByVal request As Messages.AdministrationService.DeleteCBDUserType.Request) As Messages.AdministrationService.DeleteCBDUserType.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation, and one action, with the pair that
        ''' follows.
        ''' </summary>
        <OperationContract()>
        Function DeleteCompany(ByVal request As Messages.AdministrationService.DeleteCompany.Request) As Messages.AdministrationService.DeleteCompany.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteCompany(ByVal request As Messages.AdministrationService.DeleteCompany.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginDeleteCompany's IAsyncResult to get the Response or the call's
        ''' error.
        ''' </summary>
        Function EndDeleteCompany(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteCompany.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below is the non-blocking route.
        ''' </summary>
        <OperationContract()>
        Function DeleteCompanySettingsCompanyLink(ByVal request As Messages.AdministrationService.DeleteCompanySettingsCompanyLink.Request) As Messages.AdministrationService.DeleteCompanySettingsCompanyLink.Response

        ''' <summary>
        ''' Non-blocking start of DeleteCompanySettingsCompanyLink; AsyncPattern needs these
        ''' trailing parameters and the IAsyncResult return.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteCompanySettingsCompanyLink(ByVal request As Messages.AdministrationService.DeleteCompanySettingsCompanyLink.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by its End prefix; it returns the same Response type as the blocking form.
        ''' </summary>
        Function EndDeleteCompanySettingsCompanyLink(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteCompanySettingsCompanyLink.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function DeleteCompanyStateLob(ByVal request As Messages.AdministrationService.DeleteCompanyStateLob.Request) As Messages.AdministrationService.DeleteCompanyStateLob.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndDeleteCompanyStateLob.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteCompanyStateLob(ByVal request As Messages.AdministrationService.DeleteCompanyStateLob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndDeleteCompanyStateLob(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteCompanyStateLob.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function DeleteConfigAuthority(ByVal request As Messages.AdministrationService.DeleteConfigAuthority.Request) As Messages.AdministrationService.DeleteConfigAuthority.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; [object] travels untouched to the callback.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteConfigAuthority(ByVal request As Messages.AdministrationService.DeleteConfigAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once per Begin to collect the Response.
        ''' </summary>
        Function EndDeleteConfigAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteConfigAuthority.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function DeleteDepartment(ByVal request As Messages.AdministrationService.DeleteDepartment.Request) As Messages.AdministrationService.DeleteDepartment.Response

        ''' <summary>
        ''' Non-blocking start of DeleteDepartment; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteDepartment(ByVal request As Messages.AdministrationService.DeleteDepartment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with BeginDeleteDepartment by name, not by attribute.
        ''' </summary>
        Function EndDeleteDepartment(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteDepartment.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function DeleteDetailVersion(ByVal request As Messages.AdministrationService.DeleteDetailVersion.Request) As Messages.AdministrationService.DeleteDetailVersion.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteDetailVersion(ByVal request As Messages.AdministrationService.DeleteDetailVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginDeleteDetailVersion; the Response or failure surfaces
        ''' here.
        ''' </summary>
        Function EndDeleteDetailVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteDetailVersion.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this call on its own thread.
        ''' </summary>
        <OperationContract()>
        Function DeleteDiamondUser(ByVal request As Messages.AdministrationService.DeleteDiamondUser.Request) As Messages.AdministrationService.DeleteDiamondUser.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name fixes the action callers send.
        ''' </summary>
        <OperationContract()>
        Function DeleteEFTAccount(ByVal request As Messages.AdministrationService.DeleteEFTAccount.Request) As Messages.AdministrationService.DeleteEFTAccount.Response

        ' No End method stands beside this one, so it is no operation of the contract.
        Function BeginDeleteEFTAccount(ByVal request As Messages.AdministrationService.DeleteEFTAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function DeleteEFTRoutingNumber(ByVal request As Messages.AdministrationService.DeleteEFTRoutingNumber.Request) As Messages.AdministrationService.DeleteEFTRoutingNumber.Response

        ''' <summary>
        ''' Offered only in blocking form; the caller waits for the Response.
        ''' </summary>
        <OperationContract()>
        Function DeleteEmail(ByVal request As Messages.AdministrationService.DeleteEmail.Request) As Messages.AdministrationService.DeleteEmail.Response

        ''' <summary>
        ''' The caller waits here; the Begin/End pair below reaches the same operation without
        ''' waiting.
        ''' </summary>
        <OperationContract()>
        Function DeleteEmployee(ByVal request As Messages.AdministrationService.DeleteEmployee.Request) As Messages.AdministrationService.DeleteEmployee.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndDeleteEmployee to read the Response.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteEmployee(ByVal request As Messages.AdministrationService.DeleteEmployee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match DeleteEmployee's, as both forms share one operation.
        ''' </summary>
        Function EndDeleteEmployee(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteEmployee.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function DeleteHoliday(ByVal request As Messages.AdministrationService.DeleteHoliday.Request) As Messages.AdministrationService.DeleteHoliday.Response

        ''' <summary>
        ''' Non-blocking start of DeleteHoliday; the IAsyncResult is the only handle to the pending
        ''' reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteHoliday(ByVal request As Messages.AdministrationService.DeleteHoliday.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginDeleteHoliday's IAsyncResult; it blocks if the reply is still
        ''' pending.
        ''' </summary>
        Function EndDeleteHoliday(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteHoliday.Response

        ''' <summary>
        ''' Synchronous entry to the operation; message types must match the Begin and End methods.
        ''' </summary>
        <OperationContract()>
        Function DeleteHurricaneBlackoutDates(ByVal request As Messages.AdministrationService.DeleteHurricaneBlackoutDates.Request) As Messages.AdministrationService.DeleteHurricaneBlackoutDates.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteHurricaneBlackoutDates(ByVal request As Messages.AdministrationService.DeleteHurricaneBlackoutDates.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name, not attribute; throws any failure of the call.
        ''' </summary>
        Function EndDeleteHurricaneBlackoutDates(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteHurricaneBlackoutDates.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function DeleteLob(ByVal request As Messages.AdministrationService.DeleteLob.Request) As Messages.AdministrationService.DeleteLob.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function DeleteLockboxAddress(ByVal request As Messages.AdministrationService.DeleteLockboxAddress.Request) As Messages.AdministrationService.DeleteLockboxAddress.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteLockboxAddress(ByVal request As Messages.AdministrationService.DeleteLockboxAddress.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once per Begin to get the Response or the call's error.
        ''' </summary>
        Function EndDeleteLockboxAddress(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteLockboxAddress.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the Begin/End pair that follows.
        ''' </summary>
        <OperationContract()>
        Function DeleteLockboxAddressCompanyStateLobLnk(ByVal request As Messages.AdministrationService.DeleteLockboxAddressCompanyStateLobLnk.Request) As Messages.AdministrationService.DeleteLockboxAddressCompanyStateLobLnk.Response

        ''' <summary>
        ''' Non-blocking start of DeleteLockboxAddressCompanyStateLobLnk; AsyncPattern needs the
        ''' AsyncCallback, Object and IAsyncResult shape.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteLockboxAddressCompanyStateLobLnk(ByVal request As Messages.AdministrationService.DeleteLockboxAddressCompanyStateLobLnk.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndDeleteLockboxAddressCompanyStateLobLnk(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteLockboxAddressCompanyStateLobLnk.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function DeleteNotesType(ByVal request As Messages.AdministrationService.DeleteNotesType.Request) As Messages.AdministrationService.DeleteNotesType.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndDeleteNotesType.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteNotesType(ByVal request As Messages.AdministrationService.DeleteNotesType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndDeleteNotesType(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteNotesType.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods and breaks old callers.
        ''' </summary>
        <OperationContract()>
        Function DeleteOtherCarrier(ByVal request As Messages.AdministrationService.DeleteOtherCarrier.Request) As Messages.AdministrationService.DeleteOtherCarrier.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteOtherCarrier(ByVal request As Messages.AdministrationService.DeleteOtherCarrier.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Returns the same Response type as the blocking DeleteOtherCarrier.
        ''' </summary>
        Function EndDeleteOtherCarrier(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteOtherCarrier.Response

        ''' <summary>
        ''' Synchronous entry; its Request and Response types must stay the ones the pair below
        ''' uses.
        ''' </summary>
        <OperationContract()>
        Function DeleteOtherCarrierFromAgency(ByVal request As Messages.AdministrationService.DeleteOtherCarrierFromAgency.Request) As Messages.AdministrationService.DeleteOtherCarrierFromAgency.Response

        ''' <summary>
        ''' Non-blocking start of DeleteOtherCarrierFromAgency; callback runs once the service
        ''' answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteOtherCarrierFromAgency(ByVal request As Messages.AdministrationService.DeleteOtherCarrierFromAgency.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginDeleteOtherCarrierFromAgency to read the Response.
        ''' </summary>
        Function EndDeleteOtherCarrierFromAgency(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteOtherCarrierFromAgency.Response

        ''' <summary>
        ''' Blocking only. VB resolves names without regard to case, so the DeletePayplan message
        ''' namespace binds the same however its letters are cased.
        ''' </summary>
        <OperationContract()>
        Function DeletePayPlan(ByVal request As Messages.AdministrationService.DeletePayplan.Request) As Messages.AdministrationService.DeletePayplan.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function DeletePayPlanFromCSL(ByVal request As Messages.AdministrationService.DeletePayPlanFromCSL.Request) As Messages.AdministrationService.DeletePayPlanFromCSL.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in, and [object] comes
        ''' back as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeletePayPlanFromCSL(ByVal request As Messages.AdministrationService.DeletePayPlanFromCSL.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginDeletePayPlanFromCSL's IAsyncResult.
        ''' </summary>
        Function EndDeletePayPlanFromCSL(ByVal e As IAsyncResult) As Messages.AdministrationService.DeletePayPlanFromCSL.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function DeletePayPlanInstallment(ByVal request As Messages.AdministrationService.DeletePayPlanInstallment.Request) As Messages.AdministrationService.DeletePayPlanInstallment.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function DeletePolicyTermVersion(ByVal request As Messages.AdministrationService.DeletePolicyTermVersion.Request) As Messages.AdministrationService.DeletePolicyTermVersion.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndDeletePolicyTermVersion.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeletePolicyTermVersion(ByVal request As Messages.AdministrationService.DeletePolicyTermVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by its End prefix; blocks if the reply is still pending.
        ''' </summary>
        Function EndDeletePolicyTermVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.DeletePolicyTermVersion.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function DeleteRatingVersion(ByVal request As Messages.AdministrationService.DeleteRatingVersion.Request) As Messages.AdministrationService.DeleteRatingVersion.Response

        ''' <summary>
        ''' Non-blocking start of DeleteRatingVersion; the trailing parameters are what AsyncPattern
        ''' requires.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteRatingVersion(ByVal request As Messages.AdministrationService.DeleteRatingVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndDeleteRatingVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteRatingVersion.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function DeleteReimbursement(ByVal request As Messages.AdministrationService.DeleteReimbursement.Request) As Messages.AdministrationService.DeleteReimbursement.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteReimbursement(ByVal request As Messages.AdministrationService.DeleteReimbursement.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once per Begin; throws any failure of the call.
        ''' </summary>
        Function EndDeleteReimbursement(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteReimbursement.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function DeleteReinstatementRule(ByVal request As Messages.AdministrationService.DeleteReinstatementRule.Request) As Messages.AdministrationService.DeleteReinstatementRule.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; [object] comes back as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteReinstatementRule(ByVal request As Messages.AdministrationService.DeleteReinstatementRule.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with BeginDeleteReinstatementRule by name.
        ''' </summary>
        Function EndDeleteReinstatementRule(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteReinstatementRule.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function DeleteReinsurance(ByVal request As Messages.AdministrationService.DeleteReinsurance.Request) As Messages.AdministrationService.DeleteReinsurance.Response

        ''' <summary>
        ''' Non-blocking start of DeleteReinsurance; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteReinsurance(ByVal request As Messages.AdministrationService.DeleteReinsurance.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginDeleteReinsurance to get the Response or the error.
        ''' </summary>
        Function EndDeleteReinsurance(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteReinsurance.Response

        ''' <summary>
        ''' The operation takes its name, and action, from this method, not from the
        ''' DeleteReinsurerCompanyBroker message types it carries.
        ''' </summary>
        <OperationContract()>
        Function DeleteReinsuranceCompanyBroker(ByVal request As Messages.AdministrationService.DeleteReinsurerCompanyBroker.Request) As Messages.AdministrationService.DeleteReinsurerCompanyBroker.Response

        ''' <summary>
        ''' Shares the DeleteReinsurerCompanyBroker messages and the DeleteReinsuranceCompanyBroker
        ''' operation name with the blocking form.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteReinsuranceCompanyBroker(ByVal request As Messages.AdministrationService.DeleteReinsurerCompanyBroker.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Must keep the DeleteReinsuranceCompanyBroker suffix to pair with its Begin method,
        ''' whatever the message type is called.
        ''' </summary>
        Function EndDeleteReinsuranceCompanyBroker(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteReinsurerCompanyBroker.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the Begin/End pair that follows.
        ''' </summary>
        <OperationContract()>
        Function DeleteReinsurancePolicy(ByVal request As Messages.AdministrationService.DeleteReinsurancePolicy.Request) As Messages.AdministrationService.DeleteReinsurancePolicy.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndDeleteReinsurancePolicy.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteReinsurancePolicy(ByVal request As Messages.AdministrationService.DeleteReinsurancePolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndDeleteReinsurancePolicy(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteReinsurancePolicy.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function DeleteRenewalRollOn(ByVal request As Messages.AdministrationService.DeleteRenewalRollOn.Request) As Messages.AdministrationService.DeleteRenewalRollOn.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteRenewalRollOn(ByVal request As Messages.AdministrationService.DeleteRenewalRollOn.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match BeginDeleteRenewalRollOn after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndDeleteRenewalRollOn(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteRenewalRollOn.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function DeleteReport(ByVal request As Messages.AdministrationService.DeleteReport.Request) As Messages.AdministrationService.DeleteReport.Response

        ''' <summary>
        ''' Non-blocking start of DeleteReport; the IAsyncResult is the only handle to the pending
        ''' reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteReport(ByVal request As Messages.AdministrationService.DeleteReport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginDeleteReport's IAsyncResult.
        ''' </summary>
        Function EndDeleteReport(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteReport.Response

        ''' <summary>
        ''' Synchronous entry; its message types must stay in step with the pair below.
        ''' </summary>
        <OperationContract()>
        Function DeleteSecurityGroup(ByVal request As Messages.AdministrationService.DeleteSecurityGroup.Request) As Messages.AdministrationService.DeleteSecurityGroup.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteSecurityGroup(ByVal request As Messages.AdministrationService.DeleteSecurityGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name, not attribute; the Response or failure surfaces here.
        ''' </summary>
        Function EndDeleteSecurityGroup(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteSecurityGroup.Response

        ''' <summary>
        ''' Offered only in blocking form; no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function DeleteStateHoliday(ByVal request As Messages.AdministrationService.DeleteStateHoliday.Request) As Messages.AdministrationService.DeleteStateHoliday.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function DeleteUnderwritingVersion(ByVal request As Messages.AdministrationService.DeleteUnderwritingVersion.Request) As Messages.AdministrationService.DeleteUnderwritingVersion.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndDeleteUnderwritingVersion.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteUnderwritingVersion(ByVal request As Messages.AdministrationService.DeleteUnderwritingVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's.
        ''' </summary>
        Function EndDeleteUnderwritingVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteUnderwritingVersion.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name fixes the action.
        ''' </summary>
        <OperationContract()>
        Function DeleteUserSecurityQuestion(ByVal request As Messages.AdministrationService.DeleteUserSecurityQuestion.Request) As Messages.AdministrationService.DeleteUserSecurityQuestion.Response

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function DeleteUserType(ByVal request As Messages.AdministrationService.DeleteUserType.Request) As Messages.AdministrationService.DeleteUserType.Response

        ''' <summary>
        ''' Synchronous only; the caller waits for the Response.
        ''' </summary>
        <OperationContract()>
        Function DeleteWorkflowQueue(ByVal request As Messages.AdministrationService.DeleteWorkflowQueue.Request) As Messages.AdministrationService.DeleteWorkflowQueue.Response

        ''' <summary>
        ''' Blocking call; shares its operation and action with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function ExportPayPlan(ByVal request As Messages.AdministrationService.ExportPayPlan.Request) As Messages.AdministrationService.ExportPayPlan.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginExportPayPlan(ByVal request As Messages.AdministrationService.ExportPayPlan.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once per Begin; blocks if the reply is still pending and throws any failure.
        ''' </summary>
        Function EndExportPayPlan(ByVal e As IAsyncResult) As Messages.AdministrationService.ExportPayPlan.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function GetAgencyBalance(ByVal request As Messages.AdministrationService.GetAgencyBalance.Request) As Messages.AdministrationService.GetAgencyBalance.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function GetAgencyIdByAgencyCode(ByVal request As Messages.AdministrationService.GetAgencyIdByAgencyCode.Request) As Messages.AdministrationService.GetAgencyIdByAgencyCode.Response

        ''' <summary>
        ''' Non-blocking start of GetAgencyIdByAgencyCode; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetAgencyIdByAgencyCode(ByVal request As Messages.AdministrationService.GetAgencyIdByAgencyCode.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginGetAgencyIdByAgencyCode to read the Response.
        ''' </summary>
        Function EndGetAgencyIdByAgencyCode(ByVal e As IAsyncResult) As Messages.AdministrationService.GetAgencyIdByAgencyCode.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function GetMaxModelISOCount(ByVal request As Messages.AdministrationService.GetMaxModelISOCount.Request) As Messages.AdministrationService.GetMaxModelISOCount.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function GetVersionByCompanyStateLOB(ByVal request As Messages.AdministrationService.GetVersionByCompanyStateLOB.Request) As Messages.AdministrationService.GetVersionByCompanyStateLOB.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetVersionByCompanyStateLOB(ByVal request As Messages.AdministrationService.GetVersionByCompanyStateLOB.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with its Begin method by name; call it once.
        ''' </summary>
        Function EndGetVersionByCompanyStateLOB(ByVal e As IAsyncResult) As Messages.AdministrationService.GetVersionByCompanyStateLOB.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function IsQueueAssignedToUserOrAgency(ByVal request As Messages.AdministrationService.IsQueueAssignedToUserOrAgency.Request) As Messages.AdministrationService.IsQueueAssignedToUserOrAgency.Response

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function LoadActiveUsers(ByVal request As Messages.AdministrationService.LoadActiveUsers.Request) As Messages.AdministrationService.LoadActiveUsers.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function LoadAddFormsVersion(ByVal request As Messages.AdministrationService.LoadAddFormsVersion.Request) As Messages.AdministrationService.LoadAddFormsVersion.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadAddFormsVersion.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAddFormsVersion(ByVal request As Messages.AdministrationService.LoadAddFormsVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndLoadAddFormsVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAddFormsVersion.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function LoadAdminAircraftMakeModel(ByVal request As Messages.AdministrationService.LoadAdminAircraftMakeModel.Request) As Messages.AdministrationService.LoadAdminAircraftMakeModel.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAdminAircraftMakeModel(ByVal request As Messages.AdministrationService.LoadAdminAircraftMakeModel.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by its End prefix; returns the same Response type as the blocking form.
        ''' </summary>
        Function EndLoadAdminAircraftMakeModel(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAdminAircraftMakeModel.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the Begin/End pair that follows.
        ''' </summary>
        <OperationContract()>
        Function LoadAdminAirportLookup(ByVal request As Messages.AdministrationService.LoadAdminAirportLookup.Request) As Messages.AdministrationService.LoadAdminAirportLookup.Response

        ''' <summary>
        ''' Non-blocking start of LoadAdminAirportLookup; AsyncPattern requires these trailing
        ''' parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAdminAirportLookup(ByVal request As Messages.AdministrationService.LoadAdminAirportLookup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadAdminAirportLookup's IAsyncResult.
        ''' </summary>
        Function EndLoadAdminAirportLookup(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAdminAirportLookup.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function LoadAdminMHPark(ByVal request As Messages.AdministrationService.LoadAdminMHPark.Request) As Messages.AdministrationService.LoadAdminMHPark.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAdminMHPark(ByVal request As Messages.AdministrationService.LoadAdminMHPark.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match BeginLoadAdminMHPark after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndLoadAdminMHPark(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAdminMHPark.Response

        ' No Begin method stands beside this one, so it is no operation of the contract.
        Function EndLoadAgencyBookTransferPolicies(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencyBookTransferPolicies.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyCodeList(ByVal request As Messages.AdministrationService.LoadAgencyCodeList.Request) As Messages.AdministrationService.LoadAgencyCodeList.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadAgencyCodeList.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyCodeList(ByVal request As Messages.AdministrationService.LoadAgencyCodeList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the Begin method's IAsyncResult; the Response or failure surfaces here.
        ''' </summary>
        Function EndLoadAgencyCodeList(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencyCodeList.Response

        ''' <summary>
        ''' Synchronous entry; its Request and Response types must stay the ones the pair below
        ''' uses.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyCommission(ByVal request As Messages.AdministrationService.LoadAgencyCommission.Request) As Messages.AdministrationService.LoadAgencyCommission.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyCommission(ByVal request As Messages.AdministrationService.LoadAgencyCommission.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndLoadAgencyCommission(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencyCommission.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyCommissionDetail(ByVal request As Messages.AdministrationService.LoadAgencyCommissionDetail.Request) As Messages.AdministrationService.LoadAgencyCommissionDetail.Response

        ''' <summary>
        ''' Non-blocking start of LoadAgencyCommissionDetail; callback runs once the service
        ''' answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyCommissionDetail(ByVal request As Messages.AdministrationService.LoadAgencyCommissionDetail.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndLoadAgencyCommissionDetail(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencyCommissionDetail.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyCommissionDetailType(ByVal request As Messages.AdministrationService.LoadAgencyCommissionDetailType.Request) As Messages.AdministrationService.LoadAgencyCommissionDetailType.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyCommissionDetailType(ByVal request As Messages.AdministrationService.LoadAgencyCommissionDetailType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with BeginLoadAgencyCommissionDetailType by name.
        ''' </summary>
        Function EndLoadAgencyCommissionDetailType(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencyCommissionDetailType.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyCompanyStateLob(ByVal request As Messages.AdministrationService.LoadAgencyCompanyStateLob.Request) As Messages.AdministrationService.LoadAgencyCompanyStateLob.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadAgencyCompanyStateLob.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyCompanyStateLob(ByVal request As Messages.AdministrationService.LoadAgencyCompanyStateLob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and throws any failure of the call.
        ''' </summary>
        Function EndLoadAgencyCompanyStateLob(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencyCompanyStateLob.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyCustomData(ByVal request As Messages.AdministrationService.LoadAgencyCustomData.Request) As Messages.AdministrationService.LoadAgencyCustomData.Response

        ''' <summary>
        ''' Non-blocking start of LoadAgencyCustomData; the IAsyncResult is the only handle to the
        ''' reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyCustomData(ByVal request As Messages.AdministrationService.LoadAgencyCustomData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadAgencyCustomData's IAsyncResult.
        ''' </summary>
        Function EndLoadAgencyCustomData(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencyCustomData.Response

        ''' <summary>
        ''' Synchronous entry; the message types must match the Begin and End methods below.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyEFT(ByVal request As Messages.AdministrationService.LoadAgencyEFT.Request) As Messages.AdministrationService.LoadAgencyEFT.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyEFT(ByVal request As Messages.AdministrationService.LoadAgencyEFT.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name, not attribute; returns the same Response type as LoadAgencyEFT.
        ''' </summary>
        Function EndLoadAgencyEFT(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencyEFT.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyEFTCommissionUse(ByVal request As Messages.AdministrationService.LoadAgencyEFTCommissionUse.Request) As Messages.AdministrationService.LoadAgencyEFTCommissionUse.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyEFTCommissionUse(ByVal request As Messages.AdministrationService.LoadAgencyEFTCommissionUse.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginLoadAgencyEFTCommissionUse to read the Response.
        ''' </summary>
        Function EndLoadAgencyEFTCommissionUse(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencyEFTCommissionUse.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyEmailLink(ByVal request As Messages.AdministrationService.LoadAgencyEmailLink.Request) As Messages.AdministrationService.LoadAgencyEmailLink.Response

        ''' <summary>
        ''' Blocking call; it shares its operation with the pair below, and its message types with
        ''' LoadAgencyExperiencePerDate.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyExperience(ByVal request As Messages.AdministrationService.LoadAgencyExperience.Request) As Messages.AdministrationService.LoadAgencyExperience.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadAgencyExperience.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyExperience(ByVal request As Messages.AdministrationService.LoadAgencyExperience.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndLoadAgencyExperience(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencyExperience.Response

        ''' <summary>
        ''' Takes and returns the same LoadAgencyExperience messages as LoadAgencyExperience, so
        ''' only this operation name, and its action, tells the service which of the two is asked
        ''' for; changing those message types changes both operations.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyExperiencePerDate(ByVal request As Messages.AdministrationService.LoadAgencyExperience.Request) As Messages.AdministrationService.LoadAgencyExperience.Response

        ''' <summary>
        ''' Sends the LoadAgencyExperience Request under the LoadAgencyExperiencePerDate operation,
        ''' not under LoadAgencyExperience.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyExperiencePerDate(ByVal request As Messages.AdministrationService.LoadAgencyExperience.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Must pair with BeginLoadAgencyExperiencePerDate, not BeginLoadAgencyExperience, though
        ''' both return the same Response type.
        ''' </summary>
        Function EndLoadAgencyExperiencePerDate(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencyExperience.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyOtherCarrier(ByVal request As Messages.AdministrationService.LoadAgencyOtherCarrier.Request) As Messages.AdministrationService.LoadAgencyOtherCarrier.Response

        ''' <summary>
        ''' Non-blocking start of LoadAgencyOtherCarrier; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyOtherCarrier(ByVal request As Messages.AdministrationService.LoadAgencyOtherCarrier.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadAgencyOtherCarrier's IAsyncResult.
        ''' </summary>
        Function EndLoadAgencyOtherCarrier(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencyOtherCarrier.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyPersonnel(ByVal request As Messages.AdministrationService.LoadAgencyPersonnel.Request) As Messages.AdministrationService.LoadAgencyPersonnel.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyPrinterTypes(ByVal request As Messages.AdministrationService.LoadAgencyPrinterTypes.Request) As Messages.AdministrationService.LoadAgencyPrinterTypes.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyPrinterTypes(ByVal request As Messages.AdministrationService.LoadAgencyPrinterTypes.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's.
        ''' </summary>
        Function EndLoadAgencyPrinterTypes(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencyPrinterTypes.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyProducers(ByVal request As Messages.AdministrationService.LoadAgencyProducers.Request) As Messages.AdministrationService.LoadAgencyProducers.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyProducers(ByVal request As Messages.AdministrationService.LoadAgencyProducers.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by its End prefix; the Response or failure surfaces here.
        ''' </summary>
        Function EndLoadAgencyProducers(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencyProducers.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyProfile(ByVal request As Messages.AdministrationService.LoadAgencyProfile.Request) As Messages.AdministrationService.LoadAgencyProfile.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadAgencyProfile.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyProfile(ByVal request As Messages.AdministrationService.LoadAgencyProfile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndLoadAgencyProfile(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencyProfile.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyReimbursement(ByVal request As Messages.AdministrationService.LoadAgencyReimbursement.Request) As Messages.AdministrationService.LoadAgencyReimbursement.Response

        ''' <summary>
        ''' Non-blocking start of LoadAgencyReimbursement; AsyncPattern needs these trailing
        ''' parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyReimbursement(ByVal request As Messages.AdministrationService.LoadAgencyReimbursement.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndLoadAgencyReimbursement(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencyReimbursement.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencySecondaryUnderwriter(ByVal request As Messages.AdministrationService.LoadAgencySecondaryUnderwriter.Request) As Messages.AdministrationService.LoadAgencySecondaryUnderwriter.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencySecondaryUnderwriter(ByVal request As Messages.AdministrationService.LoadAgencySecondaryUnderwriter.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginLoadAgencySecondaryUnderwriter to read the Response.
        ''' </summary>
        Function EndLoadAgencySecondaryUnderwriter(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencySecondaryUnderwriter.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencySetup(ByVal request As Messages.AdministrationService.LoadAgencySetup.Request) As Messages.AdministrationService.LoadAgencySetup.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in, and [object] comes
        ''' back as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencySetup(ByVal request As Messages.AdministrationService.LoadAgencySetup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadAgencySetup's IAsyncResult; throws any failure of the call.
        ''' </summary>
        Function EndLoadAgencySetup(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencySetup.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name fixes the action.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyUserList(ByVal request As Messages.AdministrationService.LoadAgencyUserList.Request) As Messages.AdministrationService.LoadAgencyUserList.Response

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyUserName(ByVal request As Messages.AdministrationService.LoadAgencyUserName.Request) As Messages.AdministrationService.LoadAgencyUserName.Response

        ''' <summary>
        ''' Synchronous entry; its message types must stay in step with the pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadAgencyWorkflowQueues(ByVal request As Messages.AdministrationService.LoadAgencyWorkflowQueues.Request) As Messages.AdministrationService.LoadAgencyWorkflowQueues.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadAgencyWorkflowQueues.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAgencyWorkflowQueues(ByVal request As Messages.AdministrationService.LoadAgencyWorkflowQueues.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with its Begin method by name, not by attribute.
        ''' </summary>
        Function EndLoadAgencyWorkflowQueues(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgencyWorkflowQueues.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function LoadAgyCommDetailType(ByVal request As Messages.AdministrationService.LoadAgyCommDetailType.Request) As Messages.AdministrationService.LoadAgyCommDetailType.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function LoadAircraftMakeModelFor(ByVal request As Messages.AdministrationService.LoadAircraftMakeModelFor.Request) As Messages.AdministrationService.LoadAircraftMakeModelFor.Response

        ''' <summary>
        ''' Non-blocking start of LoadAircraftMakeModelFor; the IAsyncResult is the only handle to
        ''' the reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAircraftMakeModelFor(ByVal request As Messages.AdministrationService.LoadAircraftMakeModelFor.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndLoadAircraftMakeModelFor(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAircraftMakeModelFor.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the Begin/End pair that follows.
        ''' </summary>
        <OperationContract()>
        Function LoadAirportLookupFor(ByVal request As Messages.AdministrationService.LoadAirportLookupFor.Request) As Messages.AdministrationService.LoadAirportLookupFor.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAirportLookupFor(ByVal request As Messages.AdministrationService.LoadAirportLookupFor.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndLoadAirportLookupFor(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAirportLookupFor.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function LoadAllAuthorities(ByVal request As Messages.AdministrationService.LoadAllAuthorities.Request) As Messages.AdministrationService.LoadAllAuthorities.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; [object] comes back as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllAuthorities(ByVal request As Messages.AdministrationService.LoadAllAuthorities.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadAllAuthorities's IAsyncResult.
        ''' </summary>
        Function EndLoadAllAuthorities(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAllAuthorities.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function LoadAllBankAccountCompanyLnk(ByVal request As Messages.AdministrationService.LoadAllBankAccountCompanyLnk.Request) As Messages.AdministrationService.LoadAllBankAccountCompanyLnk.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadAllBankAccountCompanyLnk.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllBankAccountCompanyLnk(ByVal request As Messages.AdministrationService.LoadAllBankAccountCompanyLnk.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name, not attribute; the Response surfaces here.
        ''' </summary>
        Function EndLoadAllBankAccountCompanyLnk(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAllBankAccountCompanyLnk.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function LoadAllBankAccountLockboxAddressLnk(ByVal request As Messages.AdministrationService.LoadAllBankAccountLockboxAddressLnk.Request) As Messages.AdministrationService.LoadAllBankAccountLockboxAddressLnk.Response

        ''' <summary>
        ''' Non-blocking start of LoadAllBankAccountLockboxAddressLnk; callback runs once the
        ''' service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllBankAccountLockboxAddressLnk(ByVal request As Messages.AdministrationService.LoadAllBankAccountLockboxAddressLnk.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndLoadAllBankAccountLockboxAddressLnk(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAllBankAccountLockboxAddressLnk.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function LoadAllBankAccounts(ByVal request As Messages.AdministrationService.LoadAllBankAccounts.Request) As Messages.AdministrationService.LoadAllBankAccounts.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllBankAccounts(ByVal request As Messages.AdministrationService.LoadAllBankAccounts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginLoadAllBankAccounts to read the Response.
        ''' </summary>
        Function EndLoadAllBankAccounts(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAllBankAccounts.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadAllBankLockboxAddressLnk(ByVal request As Messages.AdministrationService.LoadAllBankLockboxAddressLnk.Request) As Messages.AdministrationService.LoadAllBankLockboxAddressLnk.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; [object] travels untouched to the callback.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllBankLockboxAddressLnk(ByVal request As Messages.AdministrationService.LoadAllBankLockboxAddressLnk.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndLoadAllBankLockboxAddressLnk(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAllBankLockboxAddressLnk.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function LoadAllBranches(ByVal request As Messages.AdministrationService.LoadAllBranches.Request) As Messages.AdministrationService.LoadAllBranches.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadAllBranches.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllBranches(ByVal request As Messages.AdministrationService.LoadAllBranches.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match LoadAllBranches's.
        ''' </summary>
        Function EndLoadAllBranches(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAllBranches.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadAllCompany(ByVal request As Messages.AdministrationService.LoadAllCompany.Request) As Messages.AdministrationService.LoadAllCompany.Response

        ''' <summary>
        ''' Non-blocking start of LoadAllCompany; AsyncPattern requires these trailing parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllCompany(ByVal request As Messages.AdministrationService.LoadAllCompany.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadAllCompany's IAsyncResult; throws any failure of the call.
        ''' </summary>
        Function EndLoadAllCompany(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAllCompany.Response

        ''' <summary>
        ''' Synchronous entry; its Request and Response types must stay the ones the pair below
        ''' uses.
        ''' </summary>
        <OperationContract()>
        Function LoadAllCompanyStateLob(ByVal request As Messages.AdministrationService.LoadAllCompanyStateLob.Request) As Messages.AdministrationService.LoadAllCompanyStateLob.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllCompanyStateLob(ByVal request As Messages.AdministrationService.LoadAllCompanyStateLob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with BeginLoadAllCompanyStateLob by name.
        ''' </summary>
        Function EndLoadAllCompanyStateLob(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAllCompanyStateLob.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function LoadAllDepartments(ByVal request As Messages.AdministrationService.LoadAllDepartments.Request) As Messages.AdministrationService.LoadAllDepartments.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllDepartments(ByVal request As Messages.AdministrationService.LoadAllDepartments.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndLoadAllDepartments(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAllDepartments.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function LoadAllEmail(ByVal request As Messages.AdministrationService.LoadAllEmail.Request) As Messages.AdministrationService.LoadAllEmail.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function LoadAllEmployees(ByVal request As Messages.AdministrationService.LoadAllEmployees.Request) As Messages.AdministrationService.LoadAllEmployees.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadAllEmployees.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllEmployees(ByVal request As Messages.AdministrationService.LoadAllEmployees.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by its End prefix; the Response or failure surfaces here.
        ''' </summary>
        Function EndLoadAllEmployees(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAllEmployees.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function LoadAllLob(ByVal request As Messages.AdministrationService.LoadAllLob.Request) As Messages.AdministrationService.LoadAllLob.Response

        ''' <summary>
        ''' Non-blocking start of LoadAllLob; the IAsyncResult is the only handle to the reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllLob(ByVal request As Messages.AdministrationService.LoadAllLob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadAllLob's IAsyncResult.
        ''' </summary>
        Function EndLoadAllLob(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAllLob.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name fixes the action.
        ''' </summary>
        <OperationContract()>
        Function LoadAllOtherUsers(ByVal request As Messages.AdministrationService.LoadAllOtherUsers.Request) As Messages.AdministrationService.LoadAllOtherUsers.Response

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function LoadAllUsers(ByVal request As Messages.AdministrationService.LoadAllUsers.Request) As Messages.AdministrationService.LoadAllUsers.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function LoadAllUserTypes(ByVal request As Messages.AdministrationService.LoadAllUserTypes.Request) As Messages.AdministrationService.LoadAllUserTypes.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function LoadAuthoritiesPerGroup(ByVal request As Messages.AdministrationService.LoadAuthoritiesPerGroup.Request) As Messages.AdministrationService.LoadAuthoritiesPerGroup.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAuthoritiesPerGroup(ByVal request As Messages.AdministrationService.LoadAuthoritiesPerGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's.
        ''' </summary>
        Function EndLoadAuthoritiesPerGroup(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAuthoritiesPerGroup.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function LoadAuthority(ByVal request As Messages.AdministrationService.LoadAuthority.Request) As Messages.AdministrationService.LoadAuthority.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAuthority(ByVal request As Messages.AdministrationService.LoadAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndLoadAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAuthority.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function LoadAuthorityCacheForUser(ByVal request As Messages.AdministrationService.LoadAuthorityCacheForUser.Request) As Messages.AdministrationService.LoadAuthorityCacheForUser.Response

        ''' <summary>
        ''' Non-blocking start of LoadAuthorityCacheForUser; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAuthorityCacheForUser(ByVal request As Messages.AdministrationService.LoadAuthorityCacheForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginLoadAuthorityCacheForUser to read the Response.
        ''' </summary>
        Function EndLoadAuthorityCacheForUser(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAuthorityCacheForUser.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadAuthorityGroups(ByVal request As Messages.AdministrationService.LoadAuthorityGroups.Request) As Messages.AdministrationService.LoadAuthorityGroups.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadAuthorityGroups.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAuthorityGroups(ByVal request As Messages.AdministrationService.LoadAuthorityGroups.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndLoadAuthorityGroups(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAuthorityGroups.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function LoadAuthorityTemplateAllAuthorities(ByVal request As Messages.AdministrationService.LoadAuthorityTemplateAllAuthorities.Request) As Messages.AdministrationService.LoadAuthorityTemplateAllAuthorities.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAuthorityTemplateAllAuthorities(ByVal request As Messages.AdministrationService.LoadAuthorityTemplateAllAuthorities.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with the Begin method's IAsyncResult; throws any failure of the call.
        ''' </summary>
        Function EndLoadAuthorityTemplateAllAuthorities(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAuthorityTemplateAllAuthorities.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadAuthorityTemplates(ByVal request As Messages.AdministrationService.LoadAuthorityTemplates.Request) As Messages.AdministrationService.LoadAuthorityTemplates.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAuthorityTemplates(ByVal request As Messages.AdministrationService.LoadAuthorityTemplates.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with BeginLoadAuthorityTemplates by name.
        ''' </summary>
        Function EndLoadAuthorityTemplates(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAuthorityTemplates.Response

        ''' <summary>
        ''' Synchronous entry; its message types must stay in step with the pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadAuthorityTemplatesInSecurityGroup(ByVal request As Messages.AdministrationService.LoadAuthorityTemplatesInSecurityGroup.Request) As Messages.AdministrationService.LoadAuthorityTemplatesInSecurityGroup.Response

        ''' <summary>
        ''' Non-blocking start of LoadAuthorityTemplatesInSecurityGroup; AsyncPattern needs these
        ''' trailing parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAuthorityTemplatesInSecurityGroup(ByVal request As Messages.AdministrationService.LoadAuthorityTemplatesInSecurityGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndLoadAuthorityTemplatesInSecurityGroup(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAuthorityTemplatesInSecurityGroup.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function LoadAutomaticNonRenewalTransReasonCombo(ByVal request As Messages.AdministrationService.LoadAutomaticNonRenewalTransReasonCombo.Request) As Messages.AdministrationService.LoadAutomaticNonRenewalTransReasonCombo.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to
        ''' EndLoadAutomaticNonRenewalTransReasonCombo.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAutomaticNonRenewalTransReasonCombo(ByVal request As Messages.AdministrationService.LoadAutomaticNonRenewalTransReasonCombo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndLoadAutomaticNonRenewalTransReasonCombo(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAutomaticNonRenewalTransReasonCombo.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function LoadAvailableAgencyByCompanyStateLOB(ByVal request As Messages.AdministrationService.LoadAvailableAgencyByCompanyStateLOB.Request) As Messages.AdministrationService.LoadAvailableAgencyByCompanyStateLOB.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAvailableAgencyByCompanyStateLOB(ByVal request As Messages.AdministrationService.LoadAvailableAgencyByCompanyStateLOB.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name, not attribute; the Response surfaces here.
        ''' </summary>
        Function EndLoadAvailableAgencyByCompanyStateLOB(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAvailableAgencyByCompanyStateLOB.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function LoadAvailableAgencyPayPlans(ByVal request As Messages.AdministrationService.LoadAvailableAgencyPayPlans.Request) As Messages.AdministrationService.LoadAvailableAgencyPayPlans.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAvailableAgencyPayPlans(ByVal request As Messages.AdministrationService.LoadAvailableAgencyPayPlans.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadAvailableAgencyPayPlans's IAsyncResult.
        ''' </summary>
        Function EndLoadAvailableAgencyPayPlans(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAvailableAgencyPayPlans.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function LoadAvailableAgyCommDetailType(ByVal request As Messages.AdministrationService.LoadAvailableAgyCommDetailType.Request) As Messages.AdministrationService.LoadAvailableAgyCommDetailType.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function LoadAvailableBillMethods(ByVal request As Messages.AdministrationService.LoadAvailableBillMethods.Request) As Messages.AdministrationService.LoadAvailableBillMethods.Response

        ''' <summary>
        ''' Non-blocking start of LoadAvailableBillMethods; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAvailableBillMethods(ByVal request As Messages.AdministrationService.LoadAvailableBillMethods.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndLoadAvailableBillMethods(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAvailableBillMethods.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function LoadAvailableBillTos(ByVal request As Messages.AdministrationService.LoadAvailableBillTos.Request) As Messages.AdministrationService.LoadAvailableBillTos.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadAvailableBillTos.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAvailableBillTos(ByVal request As Messages.AdministrationService.LoadAvailableBillTos.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the Begin method's IAsyncResult; the Response or failure surfaces here.
        ''' </summary>
        Function EndLoadAvailableBillTos(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAvailableBillTos.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function LoadAvailableCompanyStateLobAgency(ByVal request As Messages.AdministrationService.LoadAvailableCompanyStateLobAgency.Request) As Messages.AdministrationService.LoadAvailableCompanyStateLobAgency.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAvailableCompanyStateLobAgency(ByVal request As Messages.AdministrationService.LoadAvailableCompanyStateLobAgency.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndLoadAvailableCompanyStateLobAgency(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAvailableCompanyStateLobAgency.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadAvailableCompanyStateLobReimbursement(ByVal request As Messages.AdministrationService.LoadAvailableCompanyStateLobReimbursement.Request) As Messages.AdministrationService.LoadAvailableCompanyStateLobReimbursement.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; [object] comes back as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAvailableCompanyStateLobReimbursement(ByVal request As Messages.AdministrationService.LoadAvailableCompanyStateLobReimbursement.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match LoadAvailableCompanyStateLobReimbursement's.
        ''' </summary>
        Function EndLoadAvailableCompanyStateLobReimbursement(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAvailableCompanyStateLobReimbursement.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function LoadAvailablePolicyTerm(ByVal request As Messages.AdministrationService.LoadAvailablePolicyTerm.Request) As Messages.AdministrationService.LoadAvailablePolicyTerm.Response

        ''' <summary>
        ''' Non-blocking start of LoadAvailablePolicyTerm; the IAsyncResult is the only handle to
        ''' the reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAvailablePolicyTerm(ByVal request As Messages.AdministrationService.LoadAvailablePolicyTerm.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadAvailablePolicyTerm's IAsyncResult; throws any failure of the
        ''' call.
        ''' </summary>
        Function EndLoadAvailablePolicyTerm(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAvailablePolicyTerm.Response

        ''' <summary>
        ''' Carries LoadABTProducers messages, the same pair LoadSelectedProducers uses, so the
        ''' operation name alone tells the service which is asked for.
        ''' </summary>
        <OperationContract()>
        Function LoadAvailableProducers(ByVal request As Messages.AdministrationService.LoadABTProducers.Request) As Messages.AdministrationService.LoadABTProducers.Response

        ''' <summary>
        ''' Sends the LoadABTProducers Request under the LoadAvailableProducers operation name.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAvailableProducers(ByVal request As Messages.AdministrationService.LoadABTProducers.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pairs with BeginLoadAvailableProducers by name, not with the LoadSelectedProducers
        ''' methods that share its Response type.
        ''' </summary>
        Function EndLoadAvailableProducers(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadABTProducers.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadAvailableTransferLobAgency(ByVal request As Messages.AdministrationService.LoadAvailableTransferLobAgency.Request) As Messages.AdministrationService.LoadAvailableTransferLobAgency.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadAvailableTransferLobAgency.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAvailableTransferLobAgency(ByVal request As Messages.AdministrationService.LoadAvailableTransferLobAgency.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndLoadAvailableTransferLobAgency(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAvailableTransferLobAgency.Response

        ''' <summary>
        ''' Synchronous entry; its Request and Response types must stay the ones the pair below
        ''' uses.
        ''' </summary>
        <OperationContract()>
        Function LoadBankAccount(ByVal request As Messages.AdministrationService.LoadBankAccount.Request) As Messages.AdministrationService.LoadBankAccount.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBankAccount(ByVal request As Messages.AdministrationService.LoadBankAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with BeginLoadBankAccount by name.
        ''' </summary>
        Function EndLoadBankAccount(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadBankAccount.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function LoadBankAccountCompanyLnk(ByVal request As Messages.AdministrationService.LoadBankAccountCompanyLnk.Request) As Messages.AdministrationService.LoadBankAccountCompanyLnk.Response

        ''' <summary>
        ''' Non-blocking start of LoadBankAccountCompanyLnk; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBankAccountCompanyLnk(ByVal request As Messages.AdministrationService.LoadBankAccountCompanyLnk.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by its End prefix; the Response surfaces here.
        ''' </summary>
        Function EndLoadBankAccountCompanyLnk(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadBankAccountCompanyLnk.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function LoadBankAccountCompanyLnkUse(ByVal request As Messages.AdministrationService.LoadBankAccountCompanyLnkUse.Request) As Messages.AdministrationService.LoadBankAccountCompanyLnkUse.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBankAccountCompanyLnkUse(ByVal request As Messages.AdministrationService.LoadBankAccountCompanyLnkUse.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadBankAccountCompanyLnkUse's IAsyncResult.
        ''' </summary>
        Function EndLoadBankAccountCompanyLnkUse(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadBankAccountCompanyLnkUse.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function LoadBankAccountLockboxAddressLnk(ByVal request As Messages.AdministrationService.LoadBankAccountLockboxAddressLnk.Request) As Messages.AdministrationService.LoadBankAccountLockboxAddressLnk.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadBankAccountLockboxAddressLnk.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBankAccountLockboxAddressLnk(ByVal request As Messages.AdministrationService.LoadBankAccountLockboxAddressLnk.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndLoadBankAccountLockboxAddressLnk(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadBankAccountLockboxAddressLnk.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function LoadBankAccountUse(ByVal request As Messages.AdministrationService.LoadBankAccountUse.Request) As Messages.AdministrationService.LoadBankAccountUse.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBankAccountUse(ByVal request As Messages.AdministrationService.LoadBankAccountUse.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndLoadBankAccountUse(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadBankAccountUse.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function LoadBillingPayPlanAgencyLinks(ByVal request As Messages.AdministrationService.LoadBillingPayPlanAgencyLinks.Request) As Messages.AdministrationService.LoadBillingPayPlanAgencyLinks.Response

        ''' <summary>
        ''' Non-blocking start of LoadBillingPayPlanAgencyLinks; AsyncPattern requires these
        ''' trailing parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBillingPayPlanAgencyLinks(ByVal request As Messages.AdministrationService.LoadBillingPayPlanAgencyLinks.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginLoadBillingPayPlanAgencyLinks to read the Response.
        ''' </summary>
        Function EndLoadBillingPayPlanAgencyLinks(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadBillingPayPlanAgencyLinks.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function LoadBillingPayPlansForCompany(ByVal request As Messages.AdministrationService.LoadBillingPayPlansForCompany.Request) As Messages.AdministrationService.LoadBillingPayPlansForCompany.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBillingPayPlansForCompany(ByVal request As Messages.AdministrationService.LoadBillingPayPlansForCompany.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndLoadBillingPayPlansForCompany(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadBillingPayPlansForCompany.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadBillMethods(ByVal request As Messages.AdministrationService.LoadBillMethods.Request) As Messages.AdministrationService.LoadBillMethods.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadBillMethods.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBillMethods(ByVal request As Messages.AdministrationService.LoadBillMethods.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Throws any failure of the call; blocks until the reply is in.
        ''' </summary>
        Function EndLoadBillMethods(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadBillMethods.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function LoadBillMethodVersion(ByVal request As Messages.AdministrationService.LoadBillMethodVersion.Request) As Messages.AdministrationService.LoadBillMethodVersion.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBillMethodVersion(ByVal request As Messages.AdministrationService.LoadBillMethodVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadBillMethodVersion's IAsyncResult.
        ''' </summary>
        Function EndLoadBillMethodVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadBillMethodVersion.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation as a contract operation; its name fixes
        ''' the action.
        ''' </summary>
        <OperationContract()>
        Function LoadBlackoutNonRenewPolicies(ByVal request As Messages.AdministrationService.LoadBlackoutNonRenewPolicies.Request) As Messages.AdministrationService.LoadBlackoutNonRenewPolicies.Response

        ' No Begin method stands beside this one, so it is no operation of the contract.
        Function EndLoadBlackoutNonRenewPolicies(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadBlackoutNonRenewPolicies.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadCancellationExtensionPolicies(ByVal request As Messages.AdministrationService.LoadCancellationExtensionPolicies.Request) As Messages.AdministrationService.LoadCancellationExtensionPolicies.Response

        ''' <summary>
        ''' Non-blocking start of LoadCancellationExtensionPolicies; callback runs once the service
        ''' answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCancellationExtensionPolicies(ByVal request As Messages.AdministrationService.LoadCancellationExtensionPolicies.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with its Begin method by name, not by attribute.
        ''' </summary>
        Function EndLoadCancellationExtensionPolicies(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadCancellationExtensionPolicies.Response

        ''' <summary>
        ''' Synchronous entry; its message types must stay in step with the pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadComBankAccount(ByVal request As Messages.AdministrationService.LoadComBankAccount.Request) As Messages.AdministrationService.LoadComBankAccount.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; the IAsyncResult is the only handle to the reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadComBankAccount(ByVal request As Messages.AdministrationService.LoadComBankAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match LoadComBankAccount's.
        ''' </summary>
        Function EndLoadComBankAccount(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadComBankAccount.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function LoadCommission(ByVal request As Messages.AdministrationService.LoadCommission.Request) As Messages.AdministrationService.LoadCommission.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadCommission.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCommission(ByVal request As Messages.AdministrationService.LoadCommission.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name, not attribute; the Response or failure surfaces here.
        ''' </summary>
        Function EndLoadCommission(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadCommission.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function LoadCommissionDetail(ByVal request As Messages.AdministrationService.LoadCommissionDetail.Request) As Messages.AdministrationService.LoadCommissionDetail.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function LoadCommissions(ByVal request As Messages.AdministrationService.LoadCommissions.Request) As Messages.AdministrationService.LoadCommissions.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCommissions(ByVal request As Messages.AdministrationService.LoadCommissions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndLoadCommissions(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadCommissions.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function LoadCommissionsForValidation(ByVal request As Messages.AdministrationService.LoadCommissionsForValidation.Request) As Messages.AdministrationService.LoadCommissionsForValidation.Response

        ''' <summary>
        ''' Non-blocking start of LoadCommissionsForValidation; AsyncPattern needs these trailing
        ''' parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCommissionsForValidation(ByVal request As Messages.AdministrationService.LoadCommissionsForValidation.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginLoadCommissionsForValidation to read the Response.
        ''' </summary>
        Function EndLoadCommissionsForValidation(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadCommissionsForValidation.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function LoadCommissionTypes(ByVal request As Messages.AdministrationService.LoadCommissionTypes.Request) As Messages.AdministrationService.LoadCommissionTypes.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function LoadCompaniesInSecurityGroup(ByVal request As Messages.AdministrationService.LoadCompaniesInSecurityGroup.Request) As Messages.AdministrationService.LoadCompaniesInSecurityGroup.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCompaniesInSecurityGroup(ByVal request As Messages.AdministrationService.LoadCompaniesInSecurityGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndLoadCompaniesInSecurityGroup(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadCompaniesInSecurityGroup.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function LoadCompaniesOnAccount(ByVal request As Messages.AdministrationService.LoadCompaniesOnAccount.Request) As Messages.AdministrationService.LoadCompaniesOnAccount.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadCompaniesOnAccount.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCompaniesOnAccount(ByVal request As Messages.AdministrationService.LoadCompaniesOnAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndLoadCompaniesOnAccount(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadCompaniesOnAccount.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function LoadCompanyBankAccounts(ByVal request As Messages.AdministrationService.LoadCompanyBankAccounts.Request) As Messages.AdministrationService.LoadCompanyBankAccounts.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCompanyBankAccounts(ByVal request As Messages.AdministrationService.LoadCompanyBankAccounts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndLoadCompanyBankAccounts(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadCompanyBankAccounts.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadCompanyName(ByVal request As Messages.AdministrationService.LoadCompanyName.Request) As Messages.AdministrationService.LoadCompanyName.Response

        ''' <summary>
        ''' Non-blocking start of LoadCompanyName; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCompanyName(ByVal request As Messages.AdministrationService.LoadCompanyName.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadCompanyName's IAsyncResult.
        ''' </summary>
        Function EndLoadCompanyName(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadCompanyName.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function LoadCompanySettings(ByVal request As Messages.AdministrationService.LoadCompanySettings.Request) As Messages.AdministrationService.LoadCompanySettings.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCompanySettings(ByVal request As Messages.AdministrationService.LoadCompanySettings.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with BeginLoadCompanySettings by name.
        ''' </summary>
        Function EndLoadCompanySettings(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadCompanySettings.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadCompanyStateLOB(ByVal request As Messages.AdministrationService.LoadCompanyStateLOB.Request) As Messages.AdministrationService.LoadCompanyStateLOB.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadCompanyStateLOB.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCompanyStateLOB(ByVal request As Messages.AdministrationService.LoadCompanyStateLOB.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by its End prefix; the Response or failure surfaces here.
        ''' </summary>
        Function EndLoadCompanyStateLOB(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadCompanyStateLOB.Response

        ''' <summary>
        ''' Synchronous entry; its Request and Response types must stay the ones the pair below
        ''' uses.
        ''' </summary>
        <OperationContract()>
        Function LoadConfigAuthority(ByVal request As Messages.AdministrationService.LoadConfigAuthority.Request) As Messages.AdministrationService.LoadConfigAuthority.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadConfigAuthority(ByVal request As Messages.AdministrationService.LoadConfigAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndLoadConfigAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadConfigAuthority.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function LoadCounties(ByVal request As Messages.AdministrationService.LoadCounties.Request) As Messages.AdministrationService.LoadCounties.Response

        ''' <summary>
        ''' Non-blocking start of LoadCounties; the IAsyncResult is the only handle to the reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCounties(ByVal request As Messages.AdministrationService.LoadCounties.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginLoadCounties to read the Response.
        ''' </summary>
        Function EndLoadCounties(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadCounties.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function LoadCoverageCodeVersionRenewalRollOn(ByVal request As Messages.AdministrationService.LoadCoverageCodeVersionRenewalRollOn.Request) As Messages.AdministrationService.LoadCoverageCodeVersionRenewalRollOn.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCoverageCodeVersionRenewalRollOn(ByVal request As Messages.AdministrationService.LoadCoverageCodeVersionRenewalRollOn.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndLoadCoverageCodeVersionRenewalRollOn(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadCoverageCodeVersionRenewalRollOn.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function LoadCustomUserList(ByVal request As Messages.AdministrationService.LoadCustomUserList.Request) As Messages.AdministrationService.LoadCustomUserList.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadCustomUserList.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCustomUserList(ByVal request As Messages.AdministrationService.LoadCustomUserList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match LoadCustomUserList's.
        ''' </summary>
        Function EndLoadCustomUserList(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadCustomUserList.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function LoadDetailSettingsByCSL(ByVal request As Messages.AdministrationService.LoadDetailSettingsByCSL.Request) As Messages.AdministrationService.LoadDetailSettingsByCSL.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadDetailSettingsByCSL(ByVal request As Messages.AdministrationService.LoadDetailSettingsByCSL.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadDetailSettingsByCSL's IAsyncResult; throws any failure of the
        ''' call.
        ''' </summary>
        Function EndLoadDetailSettingsByCSL(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadDetailSettingsByCSL.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name fixes the action.
        ''' </summary>
        <OperationContract()>
        Function LoadDiamondUsers(ByVal request As Messages.AdministrationService.LoadDiamondUsers.Request) As Messages.AdministrationService.LoadDiamondUsers.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function LoadEditBankAccount(ByVal request As Messages.AdministrationService.LoadEditBankAccount.Request) As Messages.AdministrationService.LoadEditBankAccount.Response

        ''' <summary>
        ''' Non-blocking start of LoadEditBankAccount; AsyncPattern requires these trailing
        ''' parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadEditBankAccount(ByVal request As Messages.AdministrationService.LoadEditBankAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with its Begin method by name, not by attribute.
        ''' </summary>
        Function EndLoadEditBankAccount(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadEditBankAccount.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function LoadEFTAccount(ByVal request As Messages.AdministrationService.LoadEFTAccount.Request) As Messages.AdministrationService.LoadEFTAccount.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadEFTAccount(ByVal request As Messages.AdministrationService.LoadEFTAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndLoadEFTAccount(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadEFTAccount.Response

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function LoadEFTRoutingNumber(ByVal request As Messages.AdministrationService.LoadEFTRoutingNumber.Request) As Messages.AdministrationService.LoadEFTRoutingNumber.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function LoadEFTRoutingNumberList(ByVal request As Messages.AdministrationService.LoadEFTRoutingNumberList.Request) As Messages.AdministrationService.LoadEFTRoutingNumberList.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function LoadEFTTransactionType(ByVal request As Messages.AdministrationService.LoadEFTTransactionType.Request) As Messages.AdministrationService.LoadEFTTransactionType.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadEmployee(ByVal request As Messages.AdministrationService.LoadEmployee.Request) As Messages.AdministrationService.LoadEmployee.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadEmployee.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadEmployee(ByVal request As Messages.AdministrationService.LoadEmployee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name, not attribute; the Response surfaces here.
        ''' </summary>
        Function EndLoadEmployee(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadEmployee.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function LoadEntity(ByVal request As Messages.AdministrationService.LoadEntity.Request) As Messages.AdministrationService.LoadEntity.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadEntity(ByVal request As Messages.AdministrationService.LoadEntity.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndLoadEntity(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadEntity.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadForAddSubLineLobCoverageCodeProgramTypeLink(ByVal request As Messages.AdministrationService.LoadForAddSubLineLobCoverageCodeProgramTypeLink.Request) As Messages.AdministrationService.LoadForAddSubLineLobCoverageCodeProgramTypeLink.Response

        ''' <summary>
        ''' Non-blocking start of LoadForAddSubLineLobCoverageCodeProgramTypeLink; callback runs
        ''' once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadForAddSubLineLobCoverageCodeProgramTypeLink(ByVal request As Messages.AdministrationService.LoadForAddSubLineLobCoverageCodeProgramTypeLink.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with the Begin method's IAsyncResult.
        ''' </summary>
        Function EndLoadForAddSubLineLobCoverageCodeProgramTypeLink(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadForAddSubLineLobCoverageCodeProgramTypeLink.Response

        ''' <summary>
        ''' Synchronous entry; its message types must stay in step with the pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadHideForUserCategory(ByVal request As Messages.AdministrationService.LoadHideForUserCategory.Request) As Messages.AdministrationService.LoadHideForUserCategory.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadHideForUserCategory(ByVal request As Messages.AdministrationService.LoadHideForUserCategory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndLoadHideForUserCategory(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadHideForUserCategory.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function LoadHolidays(ByVal request As Messages.AdministrationService.LoadHolidays.Request) As Messages.AdministrationService.LoadHolidays.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadHolidays.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadHolidays(ByVal request As Messages.AdministrationService.LoadHolidays.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match BeginLoadHolidays after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndLoadHolidays(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadHolidays.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function LoadHurricaneBlackoutById(ByVal request As Messages.AdministrationService.LoadHurricaneBlackoutById.Request) As Messages.AdministrationService.LoadHurricaneBlackoutById.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function LoadHurricaneBlackoutCounties(ByVal request As Messages.AdministrationService.LoadHurricaneBlackoutCounties.Request) As Messages.AdministrationService.LoadHurricaneBlackoutCounties.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadHurricaneBlackoutCounties(ByVal request As Messages.AdministrationService.LoadHurricaneBlackoutCounties.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginLoadHurricaneBlackoutCounties to read the Response.
        ''' </summary>
        Function EndLoadHurricaneBlackoutCounties(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadHurricaneBlackoutCounties.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function LoadHurricaneBlackoutDates(ByVal request As Messages.AdministrationService.LoadHurricaneBlackoutDates.Request) As Messages.AdministrationService.LoadHurricaneBlackoutDates.Response

        ''' <summary>
        ''' Non-blocking start of LoadHurricaneBlackoutDates; the IAsyncResult is the only handle to
        ''' the reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadHurricaneBlackoutDates(ByVal request As Messages.AdministrationService.LoadHurricaneBlackoutDates.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndLoadHurricaneBlackoutDates(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadHurricaneBlackoutDates.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function LoadHurricaneBlackoutZipCodes(ByVal request As Messages.AdministrationService.LoadHurricaneBlackoutZipCodes.Request) As Messages.AdministrationService.LoadHurricaneBlackoutZipCodes.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadHurricaneBlackoutZipCodes(ByVal request As Messages.AdministrationService.LoadHurricaneBlackoutZipCodes.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match LoadHurricaneBlackoutZipCodes's.
        ''' </summary>
        Function EndLoadHurricaneBlackoutZipCodes(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadHurricaneBlackoutZipCodes.Response

        ''' <summary>
        ''' The operation is named LoadIndividualAgency after this method, though its messages are
        ''' the LoadAgency Request and Response.
        ''' </summary>
        <OperationContract()>
        Function LoadIndividualAgency(ByVal request As Messages.AdministrationService.LoadAgency.Request) As Messages.AdministrationService.LoadAgency.Response

        ''' <summary>
        ''' Sends the LoadAgency Request under the LoadIndividualAgency operation name, as the
        ''' blocking form does.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadIndividualAgency(ByVal request As Messages.AdministrationService.LoadAgency.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Keeps the LoadIndividualAgency suffix to pair with its Begin method, whatever its
        ''' Response type is called.
        ''' </summary>
        Function EndLoadIndividualAgency(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAgency.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function LoadIndividualAgyCommDetailType(ByVal request As Messages.AdministrationService.LoadIndividualAgyCommDetailType.Request) As Messages.AdministrationService.LoadIndividualAgyCommDetailType.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function LoadIndividualAuthorityGroup(ByVal request As Messages.AdministrationService.LoadIndividualAuthorityGroup.Request) As Messages.AdministrationService.LoadIndividualAuthorityGroup.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadIndividualAuthorityGroup.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadIndividualAuthorityGroup(ByVal request As Messages.AdministrationService.LoadIndividualAuthorityGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with its Begin method by name.
        ''' </summary>
        Function EndLoadIndividualAuthorityGroup(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadIndividualAuthorityGroup.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function LoadIndividualCompany(ByVal request As Messages.AdministrationService.LoadIndividualCompany.Request) As Messages.AdministrationService.LoadIndividualCompany.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadIndividualCompany(ByVal request As Messages.AdministrationService.LoadIndividualCompany.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by its End prefix; the Response or failure surfaces here.
        ''' </summary>
        Function EndLoadIndividualCompany(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadIndividualCompany.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadInvalidInstallmentNumbers(ByVal request As Messages.AdministrationService.LoadInvalidInstallmentNumbers.Request) As Messages.AdministrationService.LoadInvalidInstallmentNumbers.Response

        ''' <summary>
        ''' Non-blocking start of LoadInvalidInstallmentNumbers; AsyncPattern needs these trailing
        ''' parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadInvalidInstallmentNumbers(ByVal request As Messages.AdministrationService.LoadInvalidInstallmentNumbers.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadInvalidInstallmentNumbers's IAsyncResult.
        ''' </summary>
        Function EndLoadInvalidInstallmentNumbers(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadInvalidInstallmentNumbers.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function LoadList(ByVal request As Messages.AdministrationService.LoadList.Request) As Messages.AdministrationService.LoadList.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadList(ByVal request As Messages.AdministrationService.LoadList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndLoadList(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadList.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadLOBPerCompanyState(ByVal request As Messages.AdministrationService.LoadLOBPerCompanyState.Request) As Messages.AdministrationService.LoadLOBPerCompanyState.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadLOBPerCompanyState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadLOBPerCompanyState(ByVal request As Messages.AdministrationService.LoadLOBPerCompanyState.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndLoadLOBPerCompanyState(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadLOBPerCompanyState.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function LoadLocationDepartmentCodes(ByVal request As Messages.AdministrationService.LoadLocationDepartmentCodes.Request) As Messages.AdministrationService.LoadLocationDepartmentCodes.Response

        ''' <summary>
        ''' Synchronous entry; its Request and Response types must stay the ones the pair below
        ''' uses.
        ''' </summary>
        <OperationContract()>
        Function LoadMobileHomeParkFor(ByVal request As Messages.AdministrationService.LoadMobileHomeParkFor.Request) As Messages.AdministrationService.LoadMobileHomeParkFor.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadMobileHomeParkFor(ByVal request As Messages.AdministrationService.LoadMobileHomeParkFor.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndLoadMobileHomeParkFor(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadMobileHomeParkFor.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name fixes the action.
        ''' </summary>
        <OperationContract()>
        Function LoadNegotiationGroup(ByVal request As Messages.AdministrationService.LoadNegotiationGroup.Request) As Messages.AdministrationService.LoadNegotiationGroup.Response

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function LoadNegotiationGroupPolicies(ByVal request As Messages.AdministrationService.LoadNegotiationGroupPolicies.Request) As Messages.AdministrationService.LoadNegotiationGroupPolicies.Response

        ''' <summary>
        ''' Offered only in blocking form; the caller waits for the Response.
        ''' </summary>
        <OperationContract()>
        Function LoadNegotiationGroups(ByVal request As Messages.AdministrationService.LoadNegotiationGroups.Request) As Messages.AdministrationService.LoadNegotiationGroups.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function LoadNotesType(ByVal request As Messages.AdministrationService.LoadNotesType.Request) As Messages.AdministrationService.LoadNotesType.Response

        ''' <summary>
        ''' Non-blocking start of LoadNotesType; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadNotesType(ByVal request As Messages.AdministrationService.LoadNotesType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginLoadNotesType to read the Response.
        ''' </summary>
        Function EndLoadNotesType(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadNotesType.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function LoadNoteTypeUserCategories(ByVal request As Messages.AdministrationService.LoadNoteTypeUserCategories.Request) As Messages.AdministrationService.LoadNoteTypeUserCategories.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; the IAsyncResult is the only handle to the reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadNoteTypeUserCategories(ByVal request As Messages.AdministrationService.LoadNoteTypeUserCategories.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndLoadNoteTypeUserCategories(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadNoteTypeUserCategories.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function LoadOtherCarrierNotInAgency(ByVal request As Messages.AdministrationService.LoadOtherCarrierNotInAgency.Request) As Messages.AdministrationService.LoadOtherCarrierNotInAgency.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadOtherCarrierNotInAgency.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadOtherCarrierNotInAgency(ByVal request As Messages.AdministrationService.LoadOtherCarrierNotInAgency.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name, not attribute; the Response surfaces here.
        ''' </summary>
        Function EndLoadOtherCarrierNotInAgency(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadOtherCarrierNotInAgency.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function LoadOtherInstallments(ByVal request As Messages.AdministrationService.LoadOtherInstallments.Request) As Messages.AdministrationService.LoadOtherInstallments.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function LoadPolicyPromoCategoriesStatic(ByVal request As Messages.AdministrationService.LoadPolicyPromoCategoriesStatic.Request) As Messages.AdministrationService.LoadPolicyPromoCategoriesStatic.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPolicyPromoCategoriesStatic(ByVal request As Messages.AdministrationService.LoadPolicyPromoCategoriesStatic.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadPolicyPromoCategoriesStatic's IAsyncResult.
        ''' </summary>
        Function EndLoadPolicyPromoCategoriesStatic(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadPolicyPromoCategoriesStatic.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function LoadPolicyPromoConfig(ByVal request As Messages.AdministrationService.LoadPolicyPromoConfig.Request) As Messages.AdministrationService.LoadPolicyPromoConfig.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPolicyPromoConfig(ByVal request As Messages.AdministrationService.LoadPolicyPromoConfig.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match LoadPolicyPromoConfig's.
        ''' </summary>
        Function EndLoadPolicyPromoConfig(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadPolicyPromoConfig.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function LoadPolicyPromoTypes(ByVal request As Messages.AdministrationService.LoadPolicyPromoTypes.Request) As Messages.AdministrationService.LoadPolicyPromoTypes.Response

        ''' <summary>
        ''' Non-blocking start of LoadPolicyPromoTypes; AsyncPattern requires these trailing
        ''' parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPolicyPromoTypes(ByVal request As Messages.AdministrationService.LoadPolicyPromoTypes.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with BeginLoadPolicyPromoTypes by name.
        ''' </summary>
        Function EndLoadPolicyPromoTypes(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadPolicyPromoTypes.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadPolicyTermVersion(ByVal request As Messages.AdministrationService.LoadPolicyTermVersion.Request) As Messages.AdministrationService.LoadPolicyTermVersion.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadPolicyTermVersion.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPolicyTermVersion(ByVal request As Messages.AdministrationService.LoadPolicyTermVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndLoadPolicyTermVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadPolicyTermVersion.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function LoadPrimaryAgencyForGroup(ByVal request As Messages.AdministrationService.LoadPrimaryAgencyForGroup.Request) As Messages.AdministrationService.LoadPrimaryAgencyForGroup.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function LoadProducer(ByVal request As Messages.AdministrationService.LoadProducer.Request) As Messages.AdministrationService.LoadProducer.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadProducer(ByVal request As Messages.AdministrationService.LoadProducer.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match BeginLoadProducer after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndLoadProducer(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadProducer.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name fixes the action.
        ''' </summary>
        <OperationContract()>
        Function LoadQueues(ByVal request As Messages.AdministrationService.LoadQueues.Request) As Messages.AdministrationService.LoadQueues.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadRatingDisk(ByVal request As Messages.AdministrationService.LoadRatingDisk.Request) As Messages.AdministrationService.LoadRatingDisk.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadRatingDisk(ByVal request As Messages.AdministrationService.LoadRatingDisk.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginLoadRatingDisk; the Response or failure surfaces here.
        ''' </summary>
        Function EndLoadRatingDisk(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadRatingDisk.Response

        ''' <summary>
        ''' Synchronous entry; its message types must stay in step with the pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadRatingVersion(ByVal request As Messages.AdministrationService.LoadRatingVersion.Request) As Messages.AdministrationService.LoadRatingVersion.Response

        ''' <summary>
        ''' Non-blocking start of LoadRatingVersion; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadRatingVersion(ByVal request As Messages.AdministrationService.LoadRatingVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndLoadRatingVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadRatingVersion.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function LoadReimbursement(ByVal request As Messages.AdministrationService.LoadReimbursement.Request) As Messages.AdministrationService.LoadReimbursement.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadReimbursement.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadReimbursement(ByVal request As Messages.AdministrationService.LoadReimbursement.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndLoadReimbursement(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadReimbursement.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function LoadReinstatementRules(ByVal request As Messages.AdministrationService.LoadReinstatementRules.Request) As Messages.AdministrationService.LoadReinstatementRules.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadReinstatementRules(ByVal request As Messages.AdministrationService.LoadReinstatementRules.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadReinstatementRules's IAsyncResult.
        ''' </summary>
        Function EndLoadReinstatementRules(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadReinstatementRules.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function LoadReinsurance(ByVal request As Messages.AdministrationService.LoadReinsurance.Request) As Messages.AdministrationService.LoadReinsurance.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; the IAsyncResult is the only handle to the reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadReinsurance(ByVal request As Messages.AdministrationService.LoadReinsurance.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by its End prefix; the Response surfaces here.
        ''' </summary>
        Function EndLoadReinsurance(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadReinsurance.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function LoadReinsuranceCoverages(ByVal request As Messages.AdministrationService.LoadReinsuranceCoverages.Request) As Messages.AdministrationService.LoadReinsuranceCoverages.Response

        ''' <summary>
        ''' Non-blocking start of LoadReinsuranceCoverages; AsyncPattern needs these trailing
        ''' parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadReinsuranceCoverages(ByVal request As Messages.AdministrationService.LoadReinsuranceCoverages.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with its Begin method by name, not by attribute.
        ''' </summary>
        Function EndLoadReinsuranceCoverages(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadReinsuranceCoverages.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function LoadReinsurancePolicy(ByVal request As Messages.AdministrationService.LoadReinsurancePolicy.Request) As Messages.AdministrationService.LoadReinsurancePolicy.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadReinsurancePolicy(ByVal request As Messages.AdministrationService.LoadReinsurancePolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndLoadReinsurancePolicy(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadReinsurancePolicy.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function LoadReinsurancePolicyList(ByVal request As Messages.AdministrationService.LoadReinsurancePolicyList.Request) As Messages.AdministrationService.LoadReinsurancePolicyList.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadReinsurancePolicyList.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadReinsurancePolicyList(ByVal request As Messages.AdministrationService.LoadReinsurancePolicyList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match LoadReinsurancePolicyList's.
        ''' </summary>
        Function EndLoadReinsurancePolicyList(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadReinsurancePolicyList.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadReinsurancePolicyNames(ByVal request As Messages.AdministrationService.LoadReinsurancePolicyNames.Request) As Messages.AdministrationService.LoadReinsurancePolicyNames.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadReinsurancePolicyNames(ByVal request As Messages.AdministrationService.LoadReinsurancePolicyNames.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndLoadReinsurancePolicyNames(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadReinsurancePolicyNames.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function LoadReinsurerCompanyBroker(ByVal request As Messages.AdministrationService.LoadReinsurerCompanyBroker.Request) As Messages.AdministrationService.LoadReinsurerCompanyBroker.Response

        ''' <summary>
        ''' Non-blocking start of LoadReinsurerCompanyBroker; callback runs once the service
        ''' answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadReinsurerCompanyBroker(ByVal request As Messages.AdministrationService.LoadReinsurerCompanyBroker.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginLoadReinsurerCompanyBroker to read the Response.
        ''' </summary>
        Function EndLoadReinsurerCompanyBroker(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadReinsurerCompanyBroker.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadReinsurerCompanyBrokerList(ByVal request As Messages.AdministrationService.LoadReinsurerCompanyBrokerList.Request) As Messages.AdministrationService.LoadReinsurerCompanyBrokerList.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadReinsurerCompanyBrokerList(ByVal request As Messages.AdministrationService.LoadReinsurerCompanyBrokerList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndLoadReinsurerCompanyBrokerList(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadReinsurerCompanyBrokerList.Response

        ''' <summary>
        ''' Synchronous entry; its Request and Response types must stay the ones the pair below
        ''' uses.
        ''' </summary>
        <OperationContract()>
        Function LoadReinsurerCompanyBrokerNames(ByVal request As Messages.AdministrationService.LoadReinsurerCompanyBrokerNames.Request) As Messages.AdministrationService.LoadReinsurerCompanyBrokerNames.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadReinsurerCompanyBrokerNames.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadReinsurerCompanyBrokerNames(ByVal request As Messages.AdministrationService.LoadReinsurerCompanyBrokerNames.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with the Begin method's IAsyncResult.
        ''' </summary>
        Function EndLoadReinsurerCompanyBrokerNames(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadReinsurerCompanyBrokerNames.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function LoadRenewalRollOn(ByVal request As Messages.AdministrationService.LoadRenewalRollOn.Request) As Messages.AdministrationService.LoadRenewalRollOn.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function LoadReport(ByVal request As Messages.AdministrationService.LoadReport.Request) As Messages.AdministrationService.LoadReport.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadReport(ByVal request As Messages.AdministrationService.LoadReport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name, not attribute; the Response or failure surfaces here.
        ''' </summary>
        Function EndLoadReport(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadReport.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function LoadReportList(ByVal request As Messages.AdministrationService.LoadReportList.Request) As Messages.AdministrationService.LoadReportList.Response

        ''' <summary>
        ''' Non-blocking start of LoadReportList; the IAsyncResult is the only handle to the reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadReportList(ByVal request As Messages.AdministrationService.LoadReportList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndLoadReportList(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadReportList.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name fixes the action.
        ''' </summary>
        <OperationContract()>
        Function LoadSecurityGroupIPAddressRestrictions(ByVal request As Messages.AdministrationService.LoadSecurityGroupIPAddressRestrictions.Request) As Messages.AdministrationService.LoadSecurityGroupIPAddressRestrictions.Response

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function LoadSecurityGroups(ByVal request As Messages.AdministrationService.LoadSecurityGroups.Request) As Messages.AdministrationService.LoadSecurityGroups.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function LoadSecurityGroupsForUser(ByVal request As Messages.AdministrationService.LoadSecurityGroupsForUser.Request) As Messages.AdministrationService.LoadSecurityGroupsForUser.Response

        ''' <summary>
        ''' Synchronous only; the caller waits for the Response.
        ''' </summary>
        <OperationContract()>
        Function LoadSecurityGroupWorkflowQueueLinks(ByVal request As Messages.AdministrationService.LoadSecurityGroupWorkflowQueueLinks.Request) As Messages.AdministrationService.LoadSecurityGroupWorkflowQueueLinks.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function LoadSelectedAgency(ByVal request As Messages.AdministrationService.LoadSelectedAgency.Request) As Messages.AdministrationService.LoadSelectedAgency.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSelectedAgency(ByVal request As Messages.AdministrationService.LoadSelectedAgency.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with BeginLoadSelectedAgency by name.
        ''' </summary>
        Function EndLoadSelectedAgency(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadSelectedAgency.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function LoadSelectedEFTAccount(ByVal request As Messages.AdministrationService.LoadSelectedEFTAccount.Request) As Messages.AdministrationService.LoadSelectedEFTAccount.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadSelectedEFTAccount.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSelectedEFTAccount(ByVal request As Messages.AdministrationService.LoadSelectedEFTAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndLoadSelectedEFTAccount(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadSelectedEFTAccount.Response

        ''' <summary>
        ''' Carries the same LoadABTProducers messages as LoadAvailableProducers; the service tells
        ''' the two apart only by this operation name.
        ''' </summary>
        <OperationContract()>
        Function LoadSelectedProducers(ByVal request As Messages.AdministrationService.LoadABTProducers.Request) As Messages.AdministrationService.LoadABTProducers.Response

        ''' <summary>
        ''' Sends the LoadABTProducers Request under the LoadSelectedProducers operation name.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSelectedProducers(ByVal request As Messages.AdministrationService.LoadABTProducers.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pairs with BeginLoadSelectedProducers by name, not with the LoadAvailableProducers
        ''' methods that share its Response type.
        ''' </summary>
        Function EndLoadSelectedProducers(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadABTProducers.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function LoadSingleBillMethodVersion(ByVal request As Messages.AdministrationService.LoadSingleBillMethodVersion.Request) As Messages.AdministrationService.LoadSingleBillMethodVersion.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSingleBillMethodVersion(ByVal request As Messages.AdministrationService.LoadSingleBillMethodVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndLoadSingleBillMethodVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadSingleBillMethodVersion.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function LoadSingleCompanyStateLob(ByVal request As Messages.AdministrationService.LoadSingleCompanyStateLob.Request) As Messages.AdministrationService.LoadSingleCompanyStateLob.Response

        ''' <summary>
        ''' Non-blocking start of LoadSingleCompanyStateLob; AsyncPattern requires these trailing
        ''' parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSingleCompanyStateLob(ByVal request As Messages.AdministrationService.LoadSingleCompanyStateLob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadSingleCompanyStateLob's IAsyncResult.
        ''' </summary>
        Function EndLoadSingleCompanyStateLob(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadSingleCompanyStateLob.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadSingleReimbursement(ByVal request As Messages.AdministrationService.LoadSingleReimbursement.Request) As Messages.AdministrationService.LoadSingleReimbursement.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSingleReimbursement(ByVal request As Messages.AdministrationService.LoadSingleReimbursement.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndLoadSingleReimbursement(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadSingleReimbursement.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function LoadSingleVersion(ByVal request As Messages.AdministrationService.LoadSingleVersion.Request) As Messages.AdministrationService.LoadSingleVersion.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadSingleVersion.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSingleVersion(ByVal request As Messages.AdministrationService.LoadSingleVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match LoadSingleVersion's.
        ''' </summary>
        Function EndLoadSingleVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadSingleVersion.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadSoldToAgencyList(ByVal request As Messages.AdministrationService.LoadSoldToAgencyList.Request) As Messages.AdministrationService.LoadSoldToAgencyList.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSoldToAgencyList(ByVal request As Messages.AdministrationService.LoadSoldToAgencyList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by its End prefix; the Response or failure surfaces here.
        ''' </summary>
        Function EndLoadSoldToAgencyList(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadSoldToAgencyList.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function LoadStateHolidays(ByVal request As Messages.AdministrationService.LoadStateHolidays.Request) As Messages.AdministrationService.LoadStateHolidays.Response

        ''' <summary>
        ''' Synchronous entry; its message types must stay in step with the pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadStatePerCompany(ByVal request As Messages.AdministrationService.LoadStatePerCompany.Request) As Messages.AdministrationService.LoadStatePerCompany.Response

        ''' <summary>
        ''' Non-blocking start of LoadStatePerCompany; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadStatePerCompany(ByVal request As Messages.AdministrationService.LoadStatePerCompany.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginLoadStatePerCompany to read the Response.
        ''' </summary>
        Function EndLoadStatePerCompany(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadStatePerCompany.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function LoadSubLineLobCoverageCodeProgramTypeLinks(ByVal request As Messages.AdministrationService.LoadSubLineLobCoverageCodeProgramTypeLinks.Request) As Messages.AdministrationService.LoadSubLineLobCoverageCodeProgramTypeLinks.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSubLineLobCoverageCodeProgramTypeLinks(ByVal request As Messages.AdministrationService.LoadSubLineLobCoverageCodeProgramTypeLinks.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with its Begin method by name, not by attribute.
        ''' </summary>
        Function EndLoadSubLineLobCoverageCodeProgramTypeLinks(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadSubLineLobCoverageCodeProgramTypeLinks.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function LoadSuspenseAccounts(ByVal request As Messages.AdministrationService.LoadSuspenseAccounts.Request) As Messages.AdministrationService.LoadSuspenseAccounts.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadSuspenseAccounts.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSuspenseAccounts(ByVal request As Messages.AdministrationService.LoadSuspenseAccounts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndLoadSuspenseAccounts(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadSuspenseAccounts.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function LoadTransactionReasonViewableByUserCategory(ByVal request As Messages.AdministrationService.LoadTransactionReasonViewableByUserCategory.Request) As Messages.AdministrationService.LoadTransactionReasonViewableByUserCategory.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function LoadUnderwritingVersion(ByVal request As Messages.AdministrationService.LoadUnderwritingVersion.Request) As Messages.AdministrationService.LoadUnderwritingVersion.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; the IAsyncResult is the only handle to the reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadUnderwritingVersion(ByVal request As Messages.AdministrationService.LoadUnderwritingVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndLoadUnderwritingVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadUnderwritingVersion.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name fixes the action.
        ''' </summary>
        <OperationContract()>
        Function LoadUserAddress(ByVal request As Messages.AdministrationService.LoadUserAddress.Request) As Messages.AdministrationService.LoadUserAddress.Response

        ''' <summary>
        ''' Callers reach this operation through this blocking method; its name fixes the action
        ''' they send.
        ''' </summary>
        <OperationContract()>
        Function LoadUserCategorysInSecurityGroup(ByVal request As Messages.AdministrationService.LoadUserCategorysInSecurityGroup.Request) As Messages.AdministrationService.LoadUserCategorysInSecurityGroup.Response

        ' No End method stands beside this one, so it is no operation of the contract.
        Function BeginLoadUserCategorysInSecurityGroup(ByVal request As Messages.AdministrationService.LoadUserCategorysInSecurityGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function LoadUserClientName(ByVal request As Messages.AdministrationService.LoadUserClientName.Request) As Messages.AdministrationService.LoadUserClientName.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadUserClientName(ByVal request As Messages.AdministrationService.LoadUserClientName.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match BeginLoadUserClientName after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndLoadUserClientName(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadUserClientName.Response

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function LoadUserCompanies(ByVal request As Messages.AdministrationService.LoadUserCompanies.Request) As Messages.AdministrationService.LoadUserCompanies.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function LoadUserGridviewLayouts(ByVal request As Messages.AdministrationService.LoadUserGridviewLayouts.Request) As Messages.AdministrationService.LoadUserGridviewLayouts.Response

        ''' <summary>
        ''' Non-blocking start of LoadUserGridviewLayouts; AsyncPattern needs these trailing
        ''' parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadUserGridviewLayouts(ByVal request As Messages.AdministrationService.LoadUserGridviewLayouts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginLoadUserGridviewLayouts's IAsyncResult.
        ''' </summary>
        Function EndLoadUserGridviewLayouts(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadUserGridviewLayouts.Response

        ''' <summary>
        ''' Offered only in blocking form; the caller waits for the Response.
        ''' </summary>
        <OperationContract()>
        Function LoadUserLinks(ByVal request As Messages.AdministrationService.LoadUserLinks.Request) As Messages.AdministrationService.LoadUserLinks.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function LoadUserName(ByVal request As Messages.AdministrationService.LoadUserName.Request) As Messages.AdministrationService.LoadUserName.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function LoadUsersAllAuthorities(ByVal request As Messages.AdministrationService.LoadUsersAllAuthorities.Request) As Messages.AdministrationService.LoadUsersAllAuthorities.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadUsersAllAuthorities(ByVal request As Messages.AdministrationService.LoadUsersAllAuthorities.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndLoadUsersAllAuthorities(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadUsersAllAuthorities.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function LoadUsersAuthorities(ByVal request As Messages.AdministrationService.LoadUsersAuthorities.Request) As Messages.AdministrationService.LoadUsersAuthorities.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLoadUsersAuthorities.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadUsersAuthorities(ByVal request As Messages.AdministrationService.LoadUsersAuthorities.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name, not attribute; the Response surfaces here.
        ''' </summary>
        Function EndLoadUsersAuthorities(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadUsersAuthorities.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name fixes the action.
        ''' </summary>
        <OperationContract()>
        Function LoadUsersByAuthority(ByVal request As Messages.AdministrationService.LoadUsersByAuthority.Request) As Messages.AdministrationService.LoadUsersByAuthority.Response

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function LoadUsersByConfigurableAuthority(ByVal request As Messages.AdministrationService.LoadUsersByConfigurableAuthority.Request) As Messages.AdministrationService.LoadUsersByConfigurableAuthority.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function LoadUsersCompanyBranchDeptUserType(ByVal request As Messages.AdministrationService.LoadUsersCompanyBranchDeptUserType.Request) As Messages.AdministrationService.LoadUsersCompanyBranchDeptUserType.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function LoadUserSecurityQuestions(ByVal request As Messages.AdministrationService.LoadUserSecurityQuestions.Request) As Messages.AdministrationService.LoadUserSecurityQuestions.Response

        ''' <summary>
        ''' Only the blocking form exists; the caller waits for the Response.
        ''' </summary>
        <OperationContract()>
        Function LoadUsersInSecurityGroup(ByVal request As Messages.AdministrationService.LoadUsersInSecurityGroup.Request) As Messages.AdministrationService.LoadUsersInSecurityGroup.Response

        ''' <summary>
        ''' No Begin/End pair stands beside this one, so its name alone fixes the action.
        ''' </summary>
        <OperationContract()>
        Function LoadUsersUserSecurityQuestionLink(ByVal request As Messages.AdministrationService.LoadUsersUserSecurityQuestionLink.Request) As Messages.AdministrationService.LoadUsersUserSecurityQuestionLink.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function LoadVersion(ByVal request As Messages.AdministrationService.LoadVersion.Request) As Messages.AdministrationService.LoadVersion.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadVersion(ByVal request As Messages.AdministrationService.LoadVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match LoadVersion's.
        ''' </summary>
        Function EndLoadVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadVersion.Response

        ''' <summary>
        ''' Offered only in blocking form; its name, with its lowercase v, is the operation name on
        ''' the wire.
        ''' </summary>
        <OperationContract()>
        Function LoadvUser(ByVal request As Messages.AdministrationService.LoadvUser.Request) As Messages.AdministrationService.LoadvUser.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function LoadWorkflowQueues(ByVal request As Messages.AdministrationService.LoadWorkflowQueues.Request) As Messages.AdministrationService.LoadWorkflowQueues.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function LoadZipCodes(ByVal request As Messages.AdministrationService.LoadZipCodes.Request) As Messages.AdministrationService.LoadZipCodes.Response

        ''' <summary>
        ''' Non-blocking start of LoadZipCodes; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadZipCodes(ByVal request As Messages.AdministrationService.LoadZipCodes.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginLoadZipCodes to read the Response.
        ''' </summary>
        Function EndLoadZipCodes(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadZipCodes.Response

        ''' <summary>
        ''' Synchronous entry; its Request and Response types must stay the ones the pair below
        ''' uses.
        ''' </summary>
        <OperationContract()>
        Function LockBoxDataGrid(ByVal request As Messages.AdministrationService.LockBoxDataGrid.Request) As Messages.AdministrationService.LockBoxDataGrid.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLockBoxDataGrid(ByVal request As Messages.AdministrationService.LockBoxDataGrid.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with BeginLockBoxDataGrid by name.
        ''' </summary>
        Function EndLockBoxDataGrid(ByVal e As IAsyncResult) As Messages.AdministrationService.LockBoxDataGrid.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function LookupAdminAircraftMakeModel(ByVal request As Messages.AdministrationService.LookupAdminAircraftMakeModel.Request) As Messages.AdministrationService.LookupAdminAircraftMakeModel.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndLookupAdminAircraftMakeModel.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLookupAdminAircraftMakeModel(ByVal request As Messages.AdministrationService.LookupAdminAircraftMakeModel.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndLookupAdminAircraftMakeModel(ByVal e As IAsyncResult) As Messages.AdministrationService.LookupAdminAircraftMakeModel.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function LookupAdminAirportLookup(ByVal request As Messages.AdministrationService.LookupAdminAirportLookup.Request) As Messages.AdministrationService.LookupAdminAirportLookup.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLookupAdminAirportLookup(ByVal request As Messages.AdministrationService.LookupAdminAirportLookup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndLookupAdminAirportLookup(ByVal e As IAsyncResult) As Messages.AdministrationService.LookupAdminAirportLookup.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function LookupAdminMHPark(ByVal request As Messages.AdministrationService.LookupAdminMHPark.Request) As Messages.AdministrationService.LookupAdminMHPark.Response

        ''' <summary>
        ''' Non-blocking start of LookupAdminMHPark; the IAsyncResult is the only handle to the
        ''' reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLookupAdminMHPark(ByVal request As Messages.AdministrationService.LookupAdminMHPark.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndLookupAdminMHPark(ByVal e As IAsyncResult) As Messages.AdministrationService.LookupAdminMHPark.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function ProcessCancellationExtensionPolicies(ByVal request As Messages.AdministrationService.ProcessCancellationExtensionPolicies.Request) As Messages.AdministrationService.ProcessCancellationExtensionPolicies.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessCancellationExtensionPolicies(ByVal request As Messages.AdministrationService.ProcessCancellationExtensionPolicies.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndProcessCancellationExtensionPolicies(ByVal e As IAsyncResult) As Messages.AdministrationService.ProcessCancellationExtensionPolicies.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function PurgeOneTimePayments(ByVal request As Messages.AdministrationService.PurgeOneTimePayments.Request) As Messages.AdministrationService.PurgeOneTimePayments.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndPurgeOneTimePayments.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginPurgeOneTimePayments(ByVal request As Messages.AdministrationService.PurgeOneTimePayments.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginPurgeOneTimePayments's IAsyncResult.
        ''' </summary>
        Function EndPurgeOneTimePayments(ByVal e As IAsyncResult) As Messages.AdministrationService.PurgeOneTimePayments.Response

        ''' <summary>
        ''' Waits for the service's reply; the operation is named Reinsurance after this method, and
        ''' the pair below shares it.
        ''' </summary>
        <OperationContract()>
        Function Reinsurance(ByVal request As Messages.AdministrationService.Reinsurance.Request) As Messages.AdministrationService.Reinsurance.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginReinsurance(ByVal request As Messages.AdministrationService.Reinsurance.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by its End prefix; the Response or failure surfaces here.
        ''' </summary>
        Function EndReinsurance(ByVal e As IAsyncResult) As Messages.AdministrationService.Reinsurance.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function RemoveAgencyTransferProducer(ByVal request As Messages.AdministrationService.RemoveAgencyTransferProducer.Request) As Messages.AdministrationService.RemoveAgencyTransferProducer.Response

        ''' <summary>
        ''' Non-blocking start of RemoveAgencyTransferProducer; AsyncPattern requires these trailing
        ''' parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginRemoveAgencyTransferProducer(ByVal request As Messages.AdministrationService.RemoveAgencyTransferProducer.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with its Begin method by name, not by attribute.
        ''' </summary>
        Function EndRemoveAgencyTransferProducer(ByVal e As IAsyncResult) As Messages.AdministrationService.RemoveAgencyTransferProducer.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function RemoveAuthorityFromAllUsersInUserType(ByVal request As Messages.AdministrationService.RemoveAuthorityFromAllUsersInUserType.Request) As Messages.AdministrationService.RemoveAuthorityFromAllUsersInUserType.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginRemoveAuthorityFromAllUsersInUserType(ByVal request As Messages.AdministrationService.RemoveAuthorityFromAllUsersInUserType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndRemoveAuthorityFromAllUsersInUserType(ByVal e As IAsyncResult) As Messages.AdministrationService.RemoveAuthorityFromAllUsersInUserType.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function RemoveAuthorityTemplateAuthority(ByVal request As Messages.AdministrationService.RemoveAuthorityTemplateAuthority.Request) As Messages.AdministrationService.RemoveAuthorityTemplateAuthority.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndRemoveAuthorityTemplateAuthority.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginRemoveAuthorityTemplateAuthority(ByVal request As Messages.AdministrationService.RemoveAuthorityTemplateAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match RemoveAuthorityTemplateAuthority's.
        ''' </summary>
        Function EndRemoveAuthorityTemplateAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.RemoveAuthorityTemplateAuthority.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function RemoveAuthorityTemplatesFromSecurityGroup(ByVal request As Messages.AdministrationService.RemoveAuthorityTemplatesFromSecurityGroup.Request) As Messages.AdministrationService.RemoveAuthorityTemplatesFromSecurityGroup.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function RemoveCompaniesFromSecurityGroup(ByVal request As Messages.AdministrationService.RemoveCompaniesFromSecurityGroup.Request) As Messages.AdministrationService.RemoveCompaniesFromSecurityGroup.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name fixes the action.
        ''' </summary>
        <OperationContract()>
        Function RemoveUserCategorysFromSecurityGroup(ByVal request As Messages.AdministrationService.RemoveUserCategorysFromSecurityGroup.Request) As Messages.AdministrationService.RemoveUserCategorysFromSecurityGroup.Response

        ''' <summary>
        ''' Synchronous entry; its message types must stay in step with the pair below.
        ''' </summary>
        <OperationContract()>
        Function RemoveUsersAuthority(ByVal request As Messages.AdministrationService.RemoveUsersAuthority.Request) As Messages.AdministrationService.RemoveUsersAuthority.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginRemoveUsersAuthority(ByVal request As Messages.AdministrationService.RemoveUsersAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginRemoveUsersAuthority to read the Response.
        ''' </summary>
        Function EndRemoveUsersAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.RemoveUsersAuthority.Response

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function RemoveUsersFromSecurityGroup(ByVal request As Messages.AdministrationService.RemoveUsersFromSecurityGroup.Request) As Messages.AdministrationService.RemoveUsersFromSecurityGroup.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function RemoveUserTypeAuthority(ByVal request As Messages.AdministrationService.RemoveUserTypeAuthority.Request) As Messages.AdministrationService.RemoveUserTypeAuthority.Response

        ''' <summary>
        ''' Non-blocking start of RemoveUserTypeAuthority; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginRemoveUserTypeAuthority(ByVal request As Messages.AdministrationService.RemoveUserTypeAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndRemoveUserTypeAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.RemoveUserTypeAuthority.Response

        ''' <summary>
        ''' Offered only in blocking form; the caller waits for the Response.
        ''' </summary>
        <OperationContract()>
        Function RemoveWorkflowQueuesFromSecurityGroup(ByVal request As Messages.AdministrationService.RemoveWorkflowQueuesFromSecurityGroup.Request) As Messages.AdministrationService.RemoveWorkflowQueuesFromSecurityGroup.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function SaveAddFormsVersion(ByVal request As Messages.AdministrationService.SaveAddFormsVersion.Request) As Messages.AdministrationService.SaveAddFormsVersion.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAddFormsVersion(ByVal request As Messages.AdministrationService.SaveAddFormsVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndSaveAddFormsVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAddFormsVersion.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function SaveAdminAircraftMakeModel(ByVal request As Messages.AdministrationService.SaveAdminAircraftMakeModel.Request) As Messages.AdministrationService.SaveAdminAircraftMakeModel.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndSaveAdminAircraftMakeModel.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAdminAircraftMakeModel(ByVal request As Messages.AdministrationService.SaveAdminAircraftMakeModel.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name, not attribute; the Response surfaces here.
        ''' </summary>
        Function EndSaveAdminAircraftMakeModel(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAdminAircraftMakeModel.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function SaveAdminAirportLookup(ByVal request As Messages.AdministrationService.SaveAdminAirportLookup.Request) As Messages.AdministrationService.SaveAdminAirportLookup.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAdminAirportLookup(ByVal request As Messages.AdministrationService.SaveAdminAirportLookup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginSaveAdminAirportLookup's IAsyncResult.
        ''' </summary>
        Function EndSaveAdminAirportLookup(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAdminAirportLookup.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function SaveAdminMHPark(ByVal request As Messages.AdministrationService.SaveAdminMHPark.Request) As Messages.AdministrationService.SaveAdminMHPark.Response

        ''' <summary>
        ''' Non-blocking start of SaveAdminMHPark; the IAsyncResult is the only handle to the reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAdminMHPark(ByVal request As Messages.AdministrationService.SaveAdminMHPark.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndSaveAdminMHPark(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAdminMHPark.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function SaveAgency(ByVal request As Messages.AdministrationService.SaveAgency.Request) As Messages.AdministrationService.SaveAgency.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgency(ByVal request As Messages.AdministrationService.SaveAgency.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with BeginSaveAgency by name.
        ''' </summary>
        Function EndSaveAgency(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAgency.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyBookTransfer(ByVal request As Messages.AdministrationService.SaveAgencyBookTransfer.Request) As Messages.AdministrationService.SaveAgencyBookTransfer.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndSaveAgencyBookTransfer.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencyBookTransfer(ByVal request As Messages.AdministrationService.SaveAgencyBookTransfer.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndSaveAgencyBookTransfer(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAgencyBookTransfer.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting; its
        ''' name differs from SaveAgencyBookTransferPlans by one letter, and each is its own
        ''' operation.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyBookTransferPlan(ByVal request As Messages.AdministrationService.SaveAgencyBookTransferPlan.Request) As Messages.AdministrationService.SaveAgencyBookTransferPlan.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencyBookTransferPlan(ByVal request As Messages.AdministrationService.SaveAgencyBookTransferPlan.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Must keep the singular Plan suffix to pair with BeginSaveAgencyBookTransferPlan, not the
        ''' plural one.
        ''' </summary>
        Function EndSaveAgencyBookTransferPlan(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAgencyBookTransferPlan.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyBookTransferPlans(ByVal request As Messages.AdministrationService.SaveAgencyBookTransferPlans.Request) As Messages.AdministrationService.SaveAgencyBookTransferPlans.Response

        ''' <summary>
        ''' Non-blocking start of SaveAgencyBookTransferPlans; AsyncPattern needs these trailing
        ''' parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencyBookTransferPlans(ByVal request As Messages.AdministrationService.SaveAgencyBookTransferPlans.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndSaveAgencyBookTransferPlans(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAgencyBookTransferPlans.Response

        ''' <summary>
        ''' Synchronous entry; its Request and Response types must stay the ones the pair below
        ''' uses.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyBookTransferPolicies(ByVal request As Messages.AdministrationService.SaveAgencyBookTransferPolicies.Request) As Messages.AdministrationService.SaveAgencyBookTransferPolicies.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencyBookTransferPolicies(ByVal request As Messages.AdministrationService.SaveAgencyBookTransferPolicies.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginSaveAgencyBookTransferPolicies to read the Response.
        ''' </summary>
        Function EndSaveAgencyBookTransferPolicies(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAgencyBookTransferPolicies.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name fixes the action.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyCommission(ByVal request As Messages.AdministrationService.SaveAgencyCommission.Request) As Messages.AdministrationService.SaveAgencyCommission.Response

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyCommissionDetail(ByVal request As Messages.AdministrationService.SaveAgencyCommissionDetail.Request) As Messages.AdministrationService.SaveAgencyCommissionDetail.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyCommissionDetailType(ByVal request As Messages.AdministrationService.SaveAgencyCommissionDetailType.Request) As Messages.AdministrationService.SaveAgencyCommissionDetailType.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndSaveAgencyCommissionDetailType.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencyCommissionDetailType(ByVal request As Messages.AdministrationService.SaveAgencyCommissionDetailType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndSaveAgencyCommissionDetailType(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAgencyCommissionDetailType.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyCustomData(ByVal request As Messages.AdministrationService.SaveAgencyCustomData.Request) As Messages.AdministrationService.SaveAgencyCustomData.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencyCustomData(ByVal request As Messages.AdministrationService.SaveAgencyCustomData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match SaveAgencyCustomData's.
        ''' </summary>
        Function EndSaveAgencyCustomData(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAgencyCustomData.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyDefaultFee(ByVal request As Messages.AdministrationService.SaveAgencyDefaultFee.Request) As Messages.AdministrationService.SaveAgencyDefaultFee.Response

        ''' <summary>
        ''' Non-blocking start of SaveAgencyDefaultFee; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencyDefaultFee(ByVal request As Messages.AdministrationService.SaveAgencyDefaultFee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by its End prefix; the Response or failure surfaces here.
        ''' </summary>
        Function EndSaveAgencyDefaultFee(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAgencyDefaultFee.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyEFTCommissionUse(ByVal request As Messages.AdministrationService.SaveAgencyEFTCommissionUse.Request) As Messages.AdministrationService.SaveAgencyEFTCommissionUse.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencyEFTCommissionUse(ByVal request As Messages.AdministrationService.SaveAgencyEFTCommissionUse.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginSaveAgencyEFTCommissionUse's IAsyncResult.
        ''' </summary>
        Function EndSaveAgencyEFTCommissionUse(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAgencyEFTCommissionUse.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyLOB(ByVal request As Messages.AdministrationService.SaveAgencyLOB.Request) As Messages.AdministrationService.SaveAgencyLOB.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndSaveAgencyLOB.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencyLOB(ByVal request As Messages.AdministrationService.SaveAgencyLOB.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with its Begin method by name, not by attribute.
        ''' </summary>
        Function EndSaveAgencyLOB(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAgencyLOB.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyLobDownload(ByVal request As Messages.AdministrationService.SaveAgencyLobDownload.Request) As Messages.AdministrationService.SaveAgencyLobDownload.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencyLobDownload(ByVal request As Messages.AdministrationService.SaveAgencyLobDownload.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndSaveAgencyLobDownload(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAgencyLobDownload.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyOtherCarrierNameLink(ByVal request As Messages.AdministrationService.SaveAgencyOtherCarrierNameLink.Request) As Messages.AdministrationService.SaveAgencyOtherCarrierNameLink.Response

        ''' <summary>
        ''' Non-blocking start of SaveAgencyOtherCarrierNameLink; the IAsyncResult is the only
        ''' handle to the reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencyOtherCarrierNameLink(ByVal request As Messages.AdministrationService.SaveAgencyOtherCarrierNameLink.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndSaveAgencyOtherCarrierNameLink(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAgencyOtherCarrierNameLink.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyPersonnel(ByVal request As Messages.AdministrationService.SaveAgencyPersonnel.Request) As Messages.AdministrationService.SaveAgencyPersonnel.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyProducer(ByVal request As Messages.AdministrationService.SaveAgencyProducer.Request) As Messages.AdministrationService.SaveAgencyProducer.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencyProducer(ByVal request As Messages.AdministrationService.SaveAgencyProducer.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match BeginSaveAgencyProducer after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndSaveAgencyProducer(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAgencyProducer.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyProfile(ByVal request As Messages.AdministrationService.SaveAgencyProfile.Request) As Messages.AdministrationService.SaveAgencyProfile.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndSaveAgencyProfile.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencyProfile(ByVal request As Messages.AdministrationService.SaveAgencyProfile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndSaveAgencyProfile(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAgencyProfile.Response

        ''' <summary>
        ''' Synchronous entry; its message types must stay in step with the pair below.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyQueues(ByVal request As Messages.AdministrationService.SaveAgencyQueues.Request) As Messages.AdministrationService.SaveAgencyQueues.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencyQueues(ByVal request As Messages.AdministrationService.SaveAgencyQueues.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginSaveAgencyQueues to read the Response.
        ''' </summary>
        Function EndSaveAgencyQueues(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAgencyQueues.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyReimbursement(ByVal request As Messages.AdministrationService.SaveAgencyReimbursement.Request) As Messages.AdministrationService.SaveAgencyReimbursement.Response

        ''' <summary>
        ''' Non-blocking start of SaveAgencyReimbursement; AsyncPattern requires these trailing
        ''' parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencyReimbursement(ByVal request As Messages.AdministrationService.SaveAgencyReimbursement.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name, not attribute; the Response surfaces here.
        ''' </summary>
        Function EndSaveAgencyReimbursement(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAgencyReimbursement.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencySecondaryUnderwriter(ByVal request As Messages.AdministrationService.SaveAgencySecondaryUnderwriter.Request) As Messages.AdministrationService.SaveAgencySecondaryUnderwriter.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencySecondaryUnderwriter(ByVal request As Messages.AdministrationService.SaveAgencySecondaryUnderwriter.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginSaveAgencySecondaryUnderwriter's IAsyncResult.
        ''' </summary>
        Function EndSaveAgencySecondaryUnderwriter(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAgencySecondaryUnderwriter.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyUserName(ByVal request As Messages.AdministrationService.SaveAgencyUserName.Request) As Messages.AdministrationService.SaveAgencyUserName.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function SaveAuthorityTemplate(ByVal request As Messages.AdministrationService.SaveAuthorityTemplate.Request) As Messages.AdministrationService.SaveAuthorityTemplate.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndSaveAuthorityTemplate.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAuthorityTemplate(ByVal request As Messages.AdministrationService.SaveAuthorityTemplate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match SaveAuthorityTemplate's.
        ''' </summary>
        Function EndSaveAuthorityTemplate(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAuthorityTemplate.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function SaveAuthorityTemplateAuthority(ByVal request As Messages.AdministrationService.SaveAuthorityTemplateAuthority.Request) As Messages.AdministrationService.SaveAuthorityTemplateAuthority.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAuthorityTemplateAuthority(ByVal request As Messages.AdministrationService.SaveAuthorityTemplateAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndSaveAuthorityTemplateAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAuthorityTemplateAuthority.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function SaveBankAccount(ByVal request As Messages.AdministrationService.SaveBankAccount.Request) As Messages.AdministrationService.SaveBankAccount.Response

        ''' <summary>
        ''' Non-blocking start of SaveBankAccount; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveBankAccount(ByVal request As Messages.AdministrationService.SaveBankAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with BeginSaveBankAccount by name.
        ''' </summary>
        Function EndSaveBankAccount(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveBankAccount.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function SaveBankAccountCompanyLnk(ByVal request As Messages.AdministrationService.SaveBankAccountCompanyLnk.Request) As Messages.AdministrationService.SaveBankAccountCompanyLnk.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveBankAccountCompanyLnk(ByVal request As Messages.AdministrationService.SaveBankAccountCompanyLnk.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndSaveBankAccountCompanyLnk(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveBankAccountCompanyLnk.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function SaveBankAccountLockboxAddressLnk(ByVal request As Messages.AdministrationService.SaveBankAccountLockboxAddressLnk.Request) As Messages.AdministrationService.SaveBankAccountLockboxAddressLnk.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndSaveBankAccountLockboxAddressLnk.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveBankAccountLockboxAddressLnk(ByVal request As Messages.AdministrationService.SaveBankAccountLockboxAddressLnk.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndSaveBankAccountLockboxAddressLnk(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveBankAccountLockboxAddressLnk.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function SaveBankAccountUse(ByVal request As Messages.AdministrationService.SaveBankAccountUse.Request) As Messages.AdministrationService.SaveBankAccountUse.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveBankAccountUse(ByVal request As Messages.AdministrationService.SaveBankAccountUse.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by its End prefix; the Response or failure surfaces here.
        ''' </summary>
        Function EndSaveBankAccountUse(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveBankAccountUse.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function SaveBillingPayPlan(ByVal request As Messages.AdministrationService.SaveBillingPayPlan.Request) As Messages.AdministrationService.SaveBillingPayPlan.Response

        ''' <summary>
        ''' Non-blocking start of SaveBillingPayPlan; the IAsyncResult is the only handle to the
        ''' reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveBillingPayPlan(ByVal request As Messages.AdministrationService.SaveBillingPayPlan.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndSaveBillingPayPlan(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveBillingPayPlan.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name fixes the action.
        ''' </summary>
        <OperationContract()>
        Function SaveBillingPayPlanInstallment(ByVal request As Messages.AdministrationService.SaveBillingPayPlanInstallment.Request) As Messages.AdministrationService.SaveBillingPayPlanInstallment.Response

        ''' <summary>
        ''' Synchronous entry; its Request and Response types must stay the ones the pair below
        ''' uses.
        ''' </summary>
        <OperationContract()>
        Function SaveBranch(ByVal request As Messages.AdministrationService.SaveBranch.Request) As Messages.AdministrationService.SaveBranch.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveBranch(ByVal request As Messages.AdministrationService.SaveBranch.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginSaveBranch's IAsyncResult.
        ''' </summary>
        Function EndSaveBranch(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveBranch.Response

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function SaveCBDUserType(ByVal request As Messages.AdministrationService.SaveCBDUserType.Request) As Messages.AdministrationService.SaveCBDUserType.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function SaveCompany(ByVal request As Messages.AdministrationService.SaveCompany.Request) As Messages.AdministrationService.SaveCompany.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndSaveCompany.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveCompany(ByVal request As Messages.AdministrationService.SaveCompany.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndSaveCompany(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveCompany.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function SaveCompanySetting(ByVal request As Messages.AdministrationService.SaveCompanySetting.Request) As Messages.AdministrationService.SaveCompanySetting.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveCompanySetting(ByVal request As Messages.AdministrationService.SaveCompanySetting.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with its Begin method by name, not by attribute.
        ''' </summary>
        Function EndSaveCompanySetting(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveCompanySetting.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function SaveCompanySettingsCompanyLink(ByVal request As Messages.AdministrationService.SaveCompanySettingsCompanyLink.Request) As Messages.AdministrationService.SaveCompanySettingsCompanyLink.Response

        ''' <summary>
        ''' Non-blocking start of SaveCompanySettingsCompanyLink; AsyncPattern needs these trailing
        ''' parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveCompanySettingsCompanyLink(ByVal request As Messages.AdministrationService.SaveCompanySettingsCompanyLink.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginSaveCompanySettingsCompanyLink to read the Response.
        ''' </summary>
        Function EndSaveCompanySettingsCompanyLink(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveCompanySettingsCompanyLink.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function SaveCompanyStateLobReimbursement(ByVal request As Messages.AdministrationService.SaveCompanyStateLobReimbursement.Request) As Messages.AdministrationService.SaveCompanyStateLobReimbursement.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveCompanyStateLobReimbursement(ByVal request As Messages.AdministrationService.SaveCompanyStateLobReimbursement.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndSaveCompanyStateLobReimbursement(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveCompanyStateLobReimbursement.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function SaveConfigAuthority(ByVal request As Messages.AdministrationService.SaveConfigAuthority.Request) As Messages.AdministrationService.SaveConfigAuthority.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndSaveConfigAuthority.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveConfigAuthority(ByVal request As Messages.AdministrationService.SaveConfigAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match SaveConfigAuthority's.
        ''' </summary>
        Function EndSaveConfigAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveConfigAuthority.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function SaveDepartment(ByVal request As Messages.AdministrationService.SaveDepartment.Request) As Messages.AdministrationService.SaveDepartment.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveDepartment(ByVal request As Messages.AdministrationService.SaveDepartment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match BeginSaveDepartment after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndSaveDepartment(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveDepartment.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function SaveDetailSettingsVersion(ByVal request As Messages.AdministrationService.SaveDetailSettingsVersion.Request) As Messages.AdministrationService.SaveDetailSettingsVersion.Response

        ''' <summary>
        ''' Non-blocking start of SaveDetailSettingsVersion; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveDetailSettingsVersion(ByVal request As Messages.AdministrationService.SaveDetailSettingsVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name, not attribute; the Response surfaces here.
        ''' </summary>
        Function EndSaveDetailSettingsVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveDetailSettingsVersion.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function SaveEFTAccount(ByVal request As Messages.AdministrationService.SaveEFTAccount.Request) As Messages.AdministrationService.SaveEFTAccount.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveEFTAccount(ByVal request As Messages.AdministrationService.SaveEFTAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginSaveEFTAccount's IAsyncResult.
        ''' </summary>
        Function EndSaveEFTAccount(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveEFTAccount.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function SaveEFTRoutingNumber(ByVal request As Messages.AdministrationService.SaveEFTRoutingNumber.Request) As Messages.AdministrationService.SaveEFTRoutingNumber.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function SaveEmployee(ByVal request As Messages.AdministrationService.SaveEmployee.Request) As Messages.AdministrationService.SaveEmployee.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndSaveEmployee.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveEmployee(ByVal request As Messages.AdministrationService.SaveEmployee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndSaveEmployee(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveEmployee.Response

        ''' <summary>
        ''' Synchronous entry; its message types must stay in step with the pair below.
        ''' </summary>
        <OperationContract()>
        Function SaveHoliday(ByVal request As Messages.AdministrationService.SaveHoliday.Request) As Messages.AdministrationService.SaveHoliday.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveHoliday(ByVal request As Messages.AdministrationService.SaveHoliday.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndSaveHoliday(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveHoliday.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function SaveHurricaneBlackoutDates(ByVal request As Messages.AdministrationService.SaveHurricaneBlackoutDates.Request) As Messages.AdministrationService.SaveHurricaneBlackoutDates.Response

        ''' <summary>
        ''' Non-blocking start of SaveHurricaneBlackoutDates; the IAsyncResult is the only handle to
        ''' the reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveHurricaneBlackoutDates(ByVal request As Messages.AdministrationService.SaveHurricaneBlackoutDates.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with BeginSaveHurricaneBlackoutDates by name.
        ''' </summary>
        Function EndSaveHurricaneBlackoutDates(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveHurricaneBlackoutDates.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function SaveLOB(ByVal request As Messages.AdministrationService.SaveLOB.Request) As Messages.AdministrationService.SaveLOB.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveLOB(ByVal request As Messages.AdministrationService.SaveLOB.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndSaveLOB(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveLOB.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function SaveLocationDepartmentCodes(ByVal request As Messages.AdministrationService.SaveLocationDepartmentCodes.Request) As Messages.AdministrationService.SaveLocationDepartmentCodes.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function SaveLockboxAddress(ByVal request As Messages.AdministrationService.SaveLockboxAddress.Request) As Messages.AdministrationService.SaveLockboxAddress.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndSaveLockboxAddress.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveLockboxAddress(ByVal request As Messages.AdministrationService.SaveLockboxAddress.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the Begin method's IAsyncResult; the Response or failure surfaces here.
        ''' </summary>
        Function EndSaveLockboxAddress(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveLockboxAddress.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function SaveMultipleAgencyBookTransfers(ByVal request As Messages.AdministrationService.SaveMultipleAgencyBookTransfers.Request) As Messages.AdministrationService.SaveMultipleAgencyBookTransfers.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveMultipleAgencyBookTransfers(ByVal request As Messages.AdministrationService.SaveMultipleAgencyBookTransfers.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndSaveMultipleAgencyBookTransfers(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveMultipleAgencyBookTransfers.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name fixes the action.
        ''' </summary>
        <OperationContract()>
        Function SaveNegotiationGroup(ByVal request As Messages.AdministrationService.SaveNegotiationGroup.Request) As Messages.AdministrationService.SaveNegotiationGroup.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function SaveNotesType(ByVal request As Messages.AdministrationService.SaveNotesType.Request) As Messages.AdministrationService.SaveNotesType.Response

        ''' <summary>
        ''' Non-blocking start of SaveNotesType; AsyncPattern requires these trailing parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveNotesType(ByVal request As Messages.AdministrationService.SaveNotesType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginSaveNotesType's IAsyncResult.
        ''' </summary>
        Function EndSaveNotesType(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveNotesType.Response

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function SaveOtherCarrier(ByVal request As Messages.AdministrationService.SaveOtherCarrier.Request) As Messages.AdministrationService.SaveOtherCarrier.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function SavePayPlanToCSL(ByVal request As Messages.AdministrationService.SavePayPlanToCSL.Request) As Messages.AdministrationService.SavePayPlanToCSL.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSavePayPlanToCSL(ByVal request As Messages.AdministrationService.SavePayPlanToCSL.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by its End prefix; blocks if the reply is still pending.
        ''' </summary>
        Function EndSavePayPlanToCSL(ByVal e As IAsyncResult) As Messages.AdministrationService.SavePayPlanToCSL.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function SavePolicyPromoCategoryStatic(ByVal request As Messages.AdministrationService.SavePolicyPromoCategoryStatic.Request) As Messages.AdministrationService.SavePolicyPromoCategoryStatic.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndSavePolicyPromoCategoryStatic.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSavePolicyPromoCategoryStatic(ByVal request As Messages.AdministrationService.SavePolicyPromoCategoryStatic.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match SavePolicyPromoCategoryStatic's.
        ''' </summary>
        Function EndSavePolicyPromoCategoryStatic(ByVal e As IAsyncResult) As Messages.AdministrationService.SavePolicyPromoCategoryStatic.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function SavePolicyPromoConfig(ByVal request As Messages.AdministrationService.SavePolicyPromoConfig.Request) As Messages.AdministrationService.SavePolicyPromoConfig.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSavePolicyPromoConfig(ByVal request As Messages.AdministrationService.SavePolicyPromoConfig.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndSavePolicyPromoConfig(ByVal e As IAsyncResult) As Messages.AdministrationService.SavePolicyPromoConfig.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function SavePolicyPromoType(ByVal request As Messages.AdministrationService.SavePolicyPromoType.Request) As Messages.AdministrationService.SavePolicyPromoType.Response

        ''' <summary>
        ''' Non-blocking start of SavePolicyPromoType; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSavePolicyPromoType(ByVal request As Messages.AdministrationService.SavePolicyPromoType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with its Begin method by name, not by attribute.
        ''' </summary>
        Function EndSavePolicyPromoType(ByVal e As IAsyncResult) As Messages.AdministrationService.SavePolicyPromoType.Response

        ''' <summary>
        ''' Synchronous entry; its Request and Response types must stay the ones the pair below
        ''' uses.
        ''' </summary>
        <OperationContract()>
        Function SavePolicyTermVersion(ByVal request As Messages.AdministrationService.SavePolicyTermVersion.Request) As Messages.AdministrationService.SavePolicyTermVersion.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSavePolicyTermVersion(ByVal request As Messages.AdministrationService.SavePolicyTermVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginSavePolicyTermVersion to read the Response.
        ''' </summary>
        Function EndSavePolicyTermVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.SavePolicyTermVersion.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function SaveQueue(ByVal request As Messages.AdministrationService.SaveQueue.Request) As Messages.AdministrationService.SaveQueue.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function SaveRatingVersion(ByVal request As Messages.AdministrationService.SaveRatingVersion.Request) As Messages.AdministrationService.SaveRatingVersion.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndSaveRatingVersion.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveRatingVersion(ByVal request As Messages.AdministrationService.SaveRatingVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndSaveRatingVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveRatingVersion.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function SaveReinstatementRules(ByVal request As Messages.AdministrationService.SaveReinstatementRules.Request) As Messages.AdministrationService.SaveReinstatementRules.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveReinstatementRules(ByVal request As Messages.AdministrationService.SaveReinstatementRules.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match BeginSaveReinstatementRules after the prefix, or WCF rejects the
        ''' contract.
        ''' </summary>
        Function EndSaveReinstatementRules(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveReinstatementRules.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function SaveReinsurancePolicy(ByVal request As Messages.AdministrationService.SaveReinsurancePolicy.Request) As Messages.AdministrationService.SaveReinsurancePolicy.Response

        ''' <summary>
        ''' Non-blocking start of SaveReinsurancePolicy; the IAsyncResult is the only handle to the
        ''' reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveReinsurancePolicy(ByVal request As Messages.AdministrationService.SaveReinsurancePolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndSaveReinsurancePolicy(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveReinsurancePolicy.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function SaveReinsurerCompanyBroker(ByVal request As Messages.AdministrationService.SaveReinsurerCompanyBroker.Request) As Messages.AdministrationService.SaveReinsurerCompanyBroker.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveReinsurerCompanyBroker(ByVal request As Messages.AdministrationService.SaveReinsurerCompanyBroker.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginSaveReinsurerCompanyBroker's IAsyncResult.
        ''' </summary>
        Function EndSaveReinsurerCompanyBroker(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveReinsurerCompanyBroker.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function SaveRenewalRollOn(ByVal request As Messages.AdministrationService.SaveRenewalRollOn.Request) As Messages.AdministrationService.SaveRenewalRollOn.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndSaveRenewalRollOn.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveRenewalRollOn(ByVal request As Messages.AdministrationService.SaveRenewalRollOn.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by name, not attribute; the Response or failure surfaces here.
        ''' </summary>
        Function EndSaveRenewalRollOn(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveRenewalRollOn.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function SaveReport(ByVal request As Messages.AdministrationService.SaveReport.Request) As Messages.AdministrationService.SaveReport.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveReport(ByVal request As Messages.AdministrationService.SaveReport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndSaveReport(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveReport.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function SaveSecurityGroup(ByVal request As Messages.AdministrationService.SaveSecurityGroup.Request) As Messages.AdministrationService.SaveSecurityGroup.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name fixes the action.
        ''' </summary>
        <OperationContract()>
        Function SaveSecurityGroupIPAddressRestrictions(ByVal request As Messages.AdministrationService.SaveSecurityGroupIPAddressRestrictions.Request) As Messages.AdministrationService.SaveSecurityGroupIPAddressRestrictions.Response

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function SaveStateHoliday(ByVal request As Messages.AdministrationService.SaveStateHoliday.Request) As Messages.AdministrationService.SaveStateHoliday.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function SaveSubLineLobCoverageCodeProgramTypeLink(ByVal request As Messages.AdministrationService.SaveSubLineLobCoverageCodeProgramTypeLink.Request) As Messages.AdministrationService.SaveSubLineLobCoverageCodeProgramTypeLink.Response

        ''' <summary>
        ''' Non-blocking start of SaveSubLineLobCoverageCodeProgramTypeLink; AsyncPattern needs
        ''' these trailing parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveSubLineLobCoverageCodeProgramTypeLink(ByVal request As Messages.AdministrationService.SaveSubLineLobCoverageCodeProgramTypeLink.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match the blocking form's, as both share one operation.
        ''' </summary>
        Function EndSaveSubLineLobCoverageCodeProgramTypeLink(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveSubLineLobCoverageCodeProgramTypeLink.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function SaveUnderwritingVersion(ByVal request As Messages.AdministrationService.SaveUnderwritingVersion.Request) As Messages.AdministrationService.SaveUnderwritingVersion.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback fires when the reply is in.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveUnderwritingVersion(ByVal request As Messages.AdministrationService.SaveUnderwritingVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' WCF pairs it with BeginSaveUnderwritingVersion by name.
        ''' </summary>
        Function EndSaveUnderwritingVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveUnderwritingVersion.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function SaveUser(ByVal request As Messages.AdministrationService.SaveUser.Request) As Messages.AdministrationService.SaveUser.Response

        ''' <summary>
        ''' Renaming this method renames the operation for it and its asynchronous pair.
        ''' </summary>
        <OperationContract()>
        Function SaveUserGridviewLayouts(ByVal request As Messages.AdministrationService.SaveUserGridviewLayouts.Request) As Messages.AdministrationService.SaveUserGridviewLayouts.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndSaveUserGridviewLayouts.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveUserGridviewLayouts(ByVal request As Messages.AdministrationService.SaveUserGridviewLayouts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndSaveUserGridviewLayouts(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveUserGridviewLayouts.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function SaveUserQueues(ByVal request As Messages.AdministrationService.SaveUserQueues.Request) As Messages.AdministrationService.SaveUserQueues.Response

        ''' <summary>
        ''' Synchronous entry; its message types must stay in step with the pair below;
        ''' SaveUsersAuthority, differing only in the final s, is a separate operation.
        ''' </summary>
        <OperationContract()>
        Function SaveUsersAuthorities(ByVal request As Messages.AdministrationService.SaveUsersAuthorities.Request) As Messages.AdministrationService.SaveUsersAuthorities.Response

        ''' <summary>
        ''' Returns at once; callback runs when the service replies, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveUsersAuthorities(ByVal request As Messages.AdministrationService.SaveUsersAuthorities.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Must keep the plural Authorities suffix, or it would pair with the wrong Begin method or
        ''' none.
        ''' </summary>
        Function EndSaveUsersAuthorities(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveUsersAuthorities.Response

        ''' <summary>
        ''' Waits for the reply; the pair below is the non-blocking route to the same action.
        ''' </summary>
        <OperationContract()>
        Function SaveUsersAuthority(ByVal request As Messages.AdministrationService.SaveUsersAuthority.Request) As Messages.AdministrationService.SaveUsersAuthority.Response

        ''' <summary>
        ''' Non-blocking start of SaveUsersAuthority; callback runs once the service answers.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveUsersAuthority(ByVal request As Messages.AdministrationService.SaveUsersAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match its Begin method after the prefix, or WCF rejects the contract.
        ''' </summary>
        Function EndSaveUsersAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveUsersAuthority.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name fixes the action.
        ''' </summary>
        <OperationContract()>
        Function SaveUserSecurityQuestion(ByVal request As Messages.AdministrationService.SaveUserSecurityQuestion.Request) As Messages.AdministrationService.SaveUserSecurityQuestion.Response

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function SaveUsersUserSecurityQuestionLink(ByVal request As Messages.AdministrationService.SaveUsersUserSecurityQuestionLink.Request) As Messages.AdministrationService.SaveUsersUserSecurityQuestionLink.Response

        ''' <summary>
        ''' Offered only in blocking form; the caller waits for the Response.
        ''' </summary>
        <OperationContract()>
        Function SaveUserType(ByVal request As Messages.AdministrationService.SaveUserType.Request) As Messages.AdministrationService.SaveUserType.Response

        ''' <summary>
        ''' Blocking call; it shares one contract operation with the pair that follows.
        ''' </summary>
        <OperationContract()>
        Function SaveUserTypeAuthority(ByVal request As Messages.AdministrationService.SaveUserTypeAuthority.Request) As Messages.AdministrationService.SaveUserTypeAuthority.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; the IAsyncResult is the only handle to the reply.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveUserTypeAuthority(ByVal request As Messages.AdministrationService.SaveUserTypeAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginSaveUserTypeAuthority to read the Response.
        ''' </summary>
        Function EndSaveUserTypeAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveUserTypeAuthority.Response

        ''' <summary>
        ''' The caller's thread waits for the Response; the pair below reaches the same operation.
        ''' </summary>
        <OperationContract()>
        Function SaveVersion(ByVal request As Messages.AdministrationService.SaveVersion.Request) As Messages.AdministrationService.SaveVersion.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to EndSaveVersion.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveVersion(ByVal request As Messages.AdministrationService.SaveVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks until the reply is in and rethrows any failure of the call.
        ''' </summary>
        Function EndSaveVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveVersion.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function SaveWorkflowQueue(ByVal request As Messages.AdministrationService.SaveWorkflowQueue.Request) As Messages.AdministrationService.SaveWorkflowQueue.Response

        ''' <summary>
        ''' Renaming this method renames the operation for all three methods.
        ''' </summary>
        <OperationContract()>
        Function SetGrantedAuthorityToDefault(ByVal request As Messages.AdministrationService.SetGrantedAuthorityToDefault.Request) As Messages.AdministrationService.SetGrantedAuthorityToDefault.Response

        ''' <summary>
        ''' Returns at once; callback fires when the reply is in, and [object] comes back as
        ''' AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSetGrantedAuthorityToDefault(ByVal request As Messages.AdministrationService.SetGrantedAuthorityToDefault.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Its Response type must match SetGrantedAuthorityToDefault's.
        ''' </summary>
        Function EndSetGrantedAuthorityToDefault(ByVal e As IAsyncResult) As Messages.AdministrationService.SetGrantedAuthorityToDefault.Response

        ''' <summary>
        ''' Only this blocking method reaches the operation; its name fixes the action.
        ''' </summary>
        <OperationContract()>
        Function SyncDiamondToComposerLoadData(ByVal request As Messages.AdministrationService.SyncDiamondToComposerLoadData.Request) As Messages.AdministrationService.SyncDiamondToComposerLoadData.Response

        ''' <summary>
        ''' No asynchronous pair exists for this one, so callers can only block on it.
        ''' </summary>
        <OperationContract()>
        Function UnlockUserAccount(ByVal request As Messages.AdministrationService.UnlockUserAccount.Request) As Messages.AdministrationService.UnlockUserAccount.Response

        ''' <summary>
        ''' Offered only in blocking form: no Begin/End pair stands beside it.
        ''' </summary>
        <OperationContract()>
        Function UpdateAgencyErrorAndOmissionsInfo(ByVal request As Messages.AdministrationService.UpdateAgencyErrorAndOmissionsInfo.Request) As Messages.AdministrationService.UpdateAgencyErrorAndOmissionsInfo.Response

        ''' <summary>
        ''' Synchronous entry; the Begin and End methods below must keep the same message types.
        ''' </summary>
        <OperationContract()>
        Function UpdateHurricaneBlackoutPolicies(ByVal request As Messages.AdministrationService.UpdateHurricaneBlackoutPolicies.Request) As Messages.AdministrationService.UpdateHurricaneBlackoutPolicies.Response

        ''' <summary>
        ''' Non-blocking start of UpdateHurricaneBlackoutPolicies; AsyncPattern requires these
        ''' trailing parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateHurricaneBlackoutPolicies(ByVal request As Messages.AdministrationService.UpdateHurricaneBlackoutPolicies.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Found by its End prefix; the Response or failure surfaces here.
        ''' </summary>
        Function EndUpdateHurricaneBlackoutPolicies(ByVal e As IAsyncResult) As Messages.AdministrationService.UpdateHurricaneBlackoutPolicies.Response

        ''' <summary>
        ''' Waits for the service's reply; the pair below shares this operation's action.
        ''' </summary>
        <OperationContract()>
        Function UpdateNonRenewBlackoutPolicy(ByVal request As Messages.AdministrationService.UpdateNonRenewBlackoutPolicy.Request) As Messages.AdministrationService.UpdateNonRenewBlackoutPolicy.Response

        ''' <summary>
        ''' Returns an IAsyncResult at once; callback runs when the service replies.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateNonRenewBlackoutPolicy(ByVal request As Messages.AdministrationService.UpdateNonRenewBlackoutPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call once with BeginUpdateNonRenewBlackoutPolicy's IAsyncResult.
        ''' </summary>
        Function EndUpdateNonRenewBlackoutPolicy(ByVal e As IAsyncResult) As Messages.AdministrationService.UpdateNonRenewBlackoutPolicy.Response

        ''' <summary>
        ''' Synchronous only; a caller that must not block has to run this on its own thread.
        ''' </summary>
        <OperationContract()>
        Function UserCodeExists(ByVal request As Messages.AdministrationService.UserCodeExists.Request) As Messages.AdministrationService.UserCodeExists.Response

        ''' <summary>
        ''' Blocking call; shares its operation with the Begin/End pair below.
        ''' </summary>
        <OperationContract()>
        Function ValidConnectionForClaimExposureVersion(ByVal request As Messages.AdministrationService.ValidConnectionForClaimExposureVersion.Request) As Messages.AdministrationService.ValidConnectionForClaimExposureVersion.Response

        ''' <summary>
        ''' Starts the call and returns; pass the result to
        ''' EndValidConnectionForClaimExposureVersion.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginValidConnectionForClaimExposureVersion(ByVal request As Messages.AdministrationService.ValidConnectionForClaimExposureVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Blocks if the reply is still pending; call once per Begin.
        ''' </summary>
        Function EndValidConnectionForClaimExposureVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.ValidConnectionForClaimExposureVersion.Response

        ''' <summary>
        ''' The caller waits here; the pair below reaches the same operation without waiting.
        ''' </summary>
        <OperationContract()>
        Function ViewAgenciesLinkedToPayPlan(ByVal request As Messages.AdministrationService.ViewAgenciesLinkedToPayPlan.Request) As Messages.AdministrationService.ViewAgenciesLinkedToPayPlan.Response

        ''' <summary>
        ''' Returns at once; [object] travels untouched to the callback as AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginViewAgenciesLinkedToPayPlan(ByVal request As Messages.AdministrationService.ViewAgenciesLinkedToPayPlan.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Name must match BeginViewAgenciesLinkedToPayPlan after the prefix, or WCF rejects the
        ''' contract; it returns the same Response type as the blocking form.
        ''' </summary>
        Function EndViewAgenciesLinkedToPayPlan(ByVal e As IAsyncResult) As Messages.AdministrationService.ViewAgenciesLinkedToPayPlan.Response
    End Interface
End Namespace
