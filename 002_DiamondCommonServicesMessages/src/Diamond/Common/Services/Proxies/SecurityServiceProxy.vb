Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.Reflection
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports Diamond.Common.Services
Imports Diamond.Common.Services.Messages.SecurityService
Imports Diamond.Common.Services.Interfaces

Namespace Global.Diamond.Common.Services.Proxies


    ''' <summary>
    ''' Client-side implementation of ISecurityService. Every operation hands its request,
    ''' unchanged, to Execute from ProxyBase along with the operation's name, and returns whatever
    ''' Execute returns. This class does no checking, caching or conversion of its own. Where the
    ''' interface declares an asynchronous Begin/End pair, the pair is a stub that always throws
    ''' NotImplementedException, so callers have to use the synchronous method.
    ''' </summary>
    Public Class SecurityServiceProxy
        Inherits ProxyBase
        Implements ISecurityService

#Region " Proxy Methods "
        ''' <summary>
        ''' Supplies the target object for a call named methodName. Every argument except methodName
        ''' is fixed, so all operations in this proxy resolve against the same three identifying
        ''' strings and the same contract. Only the operation name varies from call to call.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(methodName As String) As Object
            ' The type argument is ISecurityService, the same contract this class implements, so
            ' each name passed in matches an operation of that contract. The Type array is empty,
            ' not Nothing.
            Return GetBusinessObjectInternal(Of ISecurityService)("SecurityService", "Diamond.Services", "Diamond.Services.SecurityService", methodName, New Type() {})
        End Function
#End Region

#Region " Get Signed On User "
        ''' <summary>
        ''' Most operations in this class follow this pattern. The request is not inspected here, so
        ''' a Nothing request reaches Execute as Nothing.
        ''' </summary>
        Public Function GetSignedOnUser(request As Messages.SecurityService.GetSignedOnUser.Request) As Messages.SecurityService.GetSignedOnUser.Response Implements ISecurityService.GetSignedOnUser
            ' MethodBase.GetCurrentMethod.Name is read inside this method, so the string passed is
            ' "GetSignedOnUser". Renaming the method silently changes the name sent to Execute,
            ' with no compile error. An overload with the same name would send the same string, so
            ' overloads cannot be told apart by this name.
            Return Execute(Of Messages.SecurityService.GetSignedOnUser.Request, Messages.SecurityService.GetSignedOnUser.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' EditorBrowsableState.Never only hides this member from IntelliSense; code can still call
        ''' it. The member exists because ISecurityService declares the Begin/End pair. Calling it
        ''' always throws NotImplementedException, so no IAsyncResult is ever produced.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetSignedOnUser(ByVal request As Messages.SecurityService.GetSignedOnUser.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetSignedOnUser
            ' The throw comes before callback or [object] is touched, so the callback is never
            ' invoked and the state object is not kept. The caller gets the exception straight
            ' from this call, on its own thread, not later through the callback.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Always throws. BeginGetSignedOnUser never returns an IAsyncResult, so there is no valid
        ''' value to pass in here.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetSignedOnUser(ByVal e As IAsyncResult) As Messages.SecurityService.GetSignedOnUser.Response Implements ISecurityService.EndGetSignedOnUser
            ' The parameter e is never examined, so Nothing, or an IAsyncResult from some other
            ' source, ends in the same NotImplementedException rather than an argument error.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Get User "
        ''' <summary>
        ''' GetUser and GetUserById are separate operations, and each sends its own method name to
        ''' Execute. Keep both names distinct.
        ''' </summary>
        Public Function GetUser(request As Messages.SecurityService.GetUser.Request) As Messages.SecurityService.GetUser.Response Implements ISecurityService.GetUser
            ' The reflected name here is "GetUser". The two type arguments are the GetUser message
            ' pair, and the second one is this method's declared return type, so Execute's result
            ' goes back without any conversion in this class.
            Return Execute(Of Messages.SecurityService.GetUser.Request, Messages.SecurityService.GetUser.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The attribute only affects how editors list the member. At run time the method below
        ''' behaves the same with or without it.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetUser(ByVal request As Messages.SecurityService.GetUser.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetUser
            ' The Implements clause ties this stub to ISecurityService.BeginGetUser. Neither
            ' callback nor [object] is used, because the throw is the first and only statement.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The End half for GetUser. Since BeginGetUser cannot produce an IAsyncResult, no Begin
        ''' call can be matched with this one.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetUser(ByVal e As IAsyncResult) As Messages.SecurityService.GetUser.Response Implements ISecurityService.EndGetUser
            ' Throws whatever the argument is, including Nothing.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Get User By Id "
        ''' <summary>
        ''' Bound to ISecurityService.GetUserById through its own Implements clause. Its request
        ''' type is GetUserById.Request, not GetUser.Request, so the compiler keeps the two lookups
        ''' from being swapped at the call site.
        ''' </summary>
        Public Function GetUserById(request As Messages.SecurityService.GetUserById.Request) As Messages.SecurityService.GetUserById.Response Implements ISecurityService.GetUserById
            ' MethodBase.GetCurrentMethod.Name gives only the simple method name, with no class or
            ' parameter list. Here that is exactly "GetUserById".
            Return Execute(Of Messages.SecurityService.GetUserById.Request, Messages.SecurityService.GetUserById.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The attribute hides the member from editor listings only. It adds no run-time check.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetUserById(ByVal request As Messages.SecurityService.GetUserById.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetUserById
            ' The callback and state arguments are accepted only to match the interface signature.
            ' Nothing runs before the exception.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Paired with BeginGetUserById, which never returns, so there is no valid argument to give
        ''' this method.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetUserById(ByVal e As IAsyncResult) As Messages.SecurityService.GetUserById.Response Implements ISecurityService.EndGetUserById
            ' The argument e is ignored. Every call ends here with NotImplementedException.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Can Agency User View Policy "
        ''' <summary>
        ''' The proxy makes no permission decision. Whatever answer Execute returns is handed back
        ''' as is. The same holds for the other CanView operations below.
        ''' </summary>
        Public Function CanAgencyUserViewPolicy(request As Messages.SecurityService.CanAgencyUserViewPolicy.Request) As Messages.SecurityService.CanAgencyUserViewPolicy.Response Implements ISecurityService.CanAgencyUserViewPolicy
            ' The string sent is "CanAgencyUserViewPolicy". The typed Response is returned exactly
            ' as Execute produced it, with no default put in place if it is Nothing.
            Return Execute(Of Messages.SecurityService.CanAgencyUserViewPolicy.Request, Messages.SecurityService.CanAgencyUserViewPolicy.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Editor-only hiding. Callers that bind to ISecurityService can still reach the member
        ''' through the interface.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginCanAgencyUserViewPolicy(ByVal request As Messages.SecurityService.CanAgencyUserViewPolicy.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginCanAgencyUserViewPolicy
            ' Reached only by a direct call. No asynchronous work is started, and the callback
            ' argument is never invoked.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' No IAsyncResult from this class can reach this method, because the matching Begin stub
        ''' throws first.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndCanAgencyUserViewPolicy(ByVal e As IAsyncResult) As Messages.SecurityService.CanAgencyUserViewPolicy.Response Implements ISecurityService.EndCanAgencyUserViewPolicy
            ' Same NotImplementedException as the Begin half, raised whatever e holds.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Can View Agency "
        ''' <summary>
        ''' Forwards a CanViewAgency.Request under the name "CanViewAgency". Execute's typed result
        ''' comes back as CanViewAgency.Response.
        ''' </summary>
        Public Function CanViewAgency(request As Messages.SecurityService.CanViewAgency.Request) As Messages.SecurityService.CanViewAgency.Response Implements ISecurityService.CanViewAgency
            ' Since the name comes from reflection, giving the method another name while keeping
            ' Implements ISecurityService.CanViewAgency still compiles, yet Execute would then
            ' receive the new name.
            Return Execute(Of Messages.SecurityService.CanViewAgency.Request, Messages.SecurityService.CanViewAgency.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Run-time behaviour does not depend on this attribute.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginCanViewAgency(ByVal request As Messages.SecurityService.CanViewAgency.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginCanViewAgency
            ' The throw comes before the callback could be scheduled, so code waiting on that
            ' callback would wait forever if it ignored the exception.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End stub for CanViewAgency, with no state of its own to read.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndCanViewAgency(ByVal e As IAsyncResult) As Messages.SecurityService.CanViewAgency.Response Implements ISecurityService.EndCanViewAgency
            ' Raised whatever e is.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Can View Agency Group "
        ''' <summary>
        ''' Sends "CanViewAgencyGroup", a separate operation from CanViewAgency even though the
        ''' names share a prefix. The full name string is what tells them apart.
        ''' </summary>
        Public Function CanViewAgencyGroup(request As Messages.SecurityService.CanViewAgencyGroup.Request) As Messages.SecurityService.CanViewAgencyGroup.Response Implements ISecurityService.CanViewAgencyGroup
            ' The Group request and response types are distinct from the CanViewAgency ones, so
            ' the pair of type arguments has to stay matched to this operation.
            Return Execute(Of Messages.SecurityService.CanViewAgencyGroup.Request, Messages.SecurityService.CanViewAgencyGroup.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden from editor listings only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginCanViewAgencyGroup(ByVal request As Messages.SecurityService.CanViewAgencyGroup.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginCanViewAgencyGroup
            ' Nothing before the throw, so no partial work is left behind.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Exists to satisfy ISecurityService.EndCanViewAgencyGroup.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndCanViewAgencyGroup(ByVal e As IAsyncResult) As Messages.SecurityService.CanViewAgencyGroup.Response Implements ISecurityService.EndCanViewAgencyGroup
            ' The argument is not inspected.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Can View Client "
        ''' <summary>
        ''' Forwards under the name "CanViewClient". The answer travels back inside
        ''' CanViewClient.Response unchanged.
        ''' </summary>
        Public Function CanViewClient(request As Messages.SecurityService.CanViewClient.Request) As Messages.SecurityService.CanViewClient.Response Implements ISecurityService.CanViewClient
            ' The reflected name is resolved inside this method, so a helper that wrapped this
            ' call would report its own name instead. The call has to stay directly in this method
            ' body.
            Return Execute(Of Messages.SecurityService.CanViewClient.Request, Messages.SecurityService.CanViewClient.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Attribute affects editor listings, not behaviour.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginCanViewClient(ByVal request As Messages.SecurityService.CanViewClient.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginCanViewClient
            ' The asynchronous entry point for CanViewClient. The callback is not called.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Paired with a Begin stub that never completes, so no valid IAsyncResult exists for this
        ''' method.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndCanViewClient(ByVal e As IAsyncResult) As Messages.SecurityService.CanViewClient.Response Implements ISecurityService.EndCanViewClient
            ' Every call throws, whatever e is.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Get Signed On User Id "
        ''' <summary>
        ''' Like GetSignedOnUser, this sends its own reflected name, "GetSignedOnUserId". Renaming
        ''' either method changes what Execute receives.
        ''' </summary>
        Public Function GetSignedOnUserId(request As Messages.SecurityService.GetSignedOnUserId.Request) As Messages.SecurityService.GetSignedOnUserId.Response Implements ISecurityService.GetSignedOnUserId
            ' The reflected name here is "GetSignedOnUserId". It shares the prefix
            ' "GetSignedOnUser" with the other operation, but Execute receives the whole string,
            ' so the two stay separate.
            Return Execute(Of Messages.SecurityService.GetSignedOnUserId.Request, Messages.SecurityService.GetSignedOnUserId.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' Editor-only hiding, no effect on dispatch.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetSignedOnUserId(ByVal request As Messages.SecurityService.GetSignedOnUserId.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetSignedOnUserId
            ' Arguments are ignored, and the exception comes before any use of them.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half for GetSignedOnUserId.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetSignedOnUserId(ByVal e As IAsyncResult) As Messages.SecurityService.GetSignedOnUserId.Response Implements ISecurityService.EndGetSignedOnUserId
            ' Throws for any e, including Nothing.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Get User Agency "
        ''' <summary>
        ''' Bound to ISecurityService.GetUserAgency and sends "GetUserAgency". The request is passed
        ''' through unchanged.
        ''' </summary>
        Public Function GetUserAgency(request As Messages.SecurityService.GetUserAgency.Request) As Messages.SecurityService.GetUserAgency.Response Implements ISecurityService.GetUserAgency
            ' Response comes back typed as GetUserAgency.Response, with nothing checked or
            ' converted in between.
            Return Execute(Of Messages.SecurityService.GetUserAgency.Request, Messages.SecurityService.GetUserAgency.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' Hides the member from editor listings only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetUserAgency(ByVal request As Messages.SecurityService.GetUserAgency.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetUserAgency
            ' Synchronous throw. No IAsyncResult is created.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Cannot receive a result from BeginGetUserAgency, since that method never returns.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetUserAgency(ByVal e As IAsyncResult) As Messages.SecurityService.GetUserAgency.Response Implements ISecurityService.EndGetUserAgency
            ' Argument not examined.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Get User Id "
        ''' <summary>
        ''' Sends "GetUserId". It is a separate operation from GetSignedOnUserId and GetUserById,
        ''' each with its own request type.
        ''' </summary>
        Public Function GetUserId(request As Messages.SecurityService.GetUserId.Request) As Messages.SecurityService.GetUserId.Response Implements ISecurityService.GetUserId
            ' Reflection gives the simple name only, so the string is "GetUserId" with no
            ' namespace or class prefix.
            Return Execute(Of Messages.SecurityService.GetUserId.Request, Messages.SecurityService.GetUserId.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' Editor attribute only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetUserId(ByVal request As Messages.SecurityService.GetUserId.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetUserId
            ' callback and [object] are never read.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half of the GetUserId pair.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetUserId(ByVal e As IAsyncResult) As Messages.SecurityService.GetUserId.Response Implements ISecurityService.EndGetUserId
            ' Throws for any input.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Get User Logon "
        ''' <summary>
        ''' Forwards under the name "GetUserLogon". The logon value, if any, travels inside the
        ''' Response and is not read here.
        ''' </summary>
        Public Function GetUserLogon(request As Messages.SecurityService.GetUserLogon.Request) As Messages.SecurityService.GetUserLogon.Response Implements ISecurityService.GetUserLogon
            ' The type arguments must name the GetUserLogon messages, so that the returned object
            ' matches the declared return type.
            Return Execute(Of Messages.SecurityService.GetUserLogon.Request, Messages.SecurityService.GetUserLogon.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' Editor-only hiding.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetUserLogon(ByVal request As Messages.SecurityService.GetUserLogon.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetUserLogon
            ' Nothing is started, so there is nothing to cancel or clean up.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' No matching Begin result can exist.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetUserLogon(ByVal e As IAsyncResult) As Messages.SecurityService.GetUserLogon.Response Implements ISecurityService.EndGetUserLogon
            ' Throws for any e.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Get Viewable Agencies "
        ''' <summary>
        ''' Sends "GetViewableAgencies". Whatever list the Response carries, including an empty one,
        ''' is returned as is, with no filtering here.
        ''' </summary>
        Public Function GetViewableAgencies(request As Messages.SecurityService.GetViewableAgencies.Request) As Messages.SecurityService.GetViewableAgencies.Response Implements ISecurityService.GetViewableAgencies
            ' The name comes from reflection, so the Implements target and this method name both
            ' currently read GetViewableAgencies. Keep them equal if one changes.
            Return Execute(Of Messages.SecurityService.GetViewableAgencies.Request, Messages.SecurityService.GetViewableAgencies.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Affects only editor listings.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetViewableAgencies(ByVal request As Messages.SecurityService.GetViewableAgencies.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetViewableAgencies
            ' The throw runs first, so the callback is never queued.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End stub for GetViewableAgencies.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetViewableAgencies(ByVal e As IAsyncResult) As Messages.SecurityService.GetViewableAgencies.Response Implements ISecurityService.EndGetViewableAgencies
            ' e is not read.
            Throw New NotImplementedException()
        End Function


#End Region

#Region " Get Viewable Companies "

        ''' <summary>
        ''' ISecurityService declares no Begin/End pair for this operation. The class implements
        ''' every interface member, so if the interface declared the pair, this file would not
        ''' compile without it.
        ''' </summary>
        Public Function GetViewableCompanies(request As Messages.SecurityService.GetViewableCompanies.Request) As Messages.SecurityService.GetViewableCompanies.Response Implements ISecurityService.GetViewableCompanies
            ' The name here is a literal, not MethodBase.GetCurrentMethod.Name. It matches the
            ' method name today, but renaming the method will not update it, so the literal has to
            ' be edited by hand to stay in step.
            Return Execute(Of Messages.SecurityService.GetViewableCompanies.Request, Messages.SecurityService.GetViewableCompanies.Response)(request, "GetViewableCompanies")

        End Function
#End Region

#Region " Get Viewable Users "
        ''' <summary>
        ''' Sends "GetViewableUsers". Its request and response types are separate from those of
        ''' GetViewableAgencies and GetViewableCompanies.
        ''' </summary>
        Public Function GetViewableUsers(request As Messages.SecurityService.GetViewableUsers.Request) As Messages.SecurityService.GetViewableUsers.Response Implements ISecurityService.GetViewableUsers
            ' Uses reflection for the name, unlike GetViewableCompanies just above, which passes a
            ' literal.
            Return Execute(Of Messages.SecurityService.GetViewableUsers.Request, Messages.SecurityService.GetViewableUsers.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Editor-only hiding.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetViewableUsers(ByVal request As Messages.SecurityService.GetViewableUsers.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginGetViewableUsers
            ' Ignores its arguments and throws.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half for GetViewableUsers.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetViewableUsers(ByVal e As IAsyncResult) As Messages.SecurityService.GetViewableUsers.Response Implements ISecurityService.EndGetViewableUsers
            ' Throws whatever e holds.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Is Ralrolor User "
        ''' <summary>
        ''' The operation name is used exactly as it stands and is sent as "IsRalrolorUser".
        ''' </summary>
        Public Function IsRalrolorUser(request As Messages.SecurityService.IsRalrolorUser.Request) As Messages.SecurityService.IsRalrolorUser.Response Implements ISecurityService.IsRalrolorUser
            ' The reflected name equals the method identifier, so any change to the spelling of
            ' this method changes the string sent, even if the Implements clause is left alone.
            Return Execute(Of Messages.SecurityService.IsRalrolorUser.Request, Messages.SecurityService.IsRalrolorUser.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden only from editor listings.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginIsRalrolorUser(ByVal request As Messages.SecurityService.IsRalrolorUser.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginIsRalrolorUser
            ' No asynchronous path runs before the exception.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End stub for IsRalrolorUser.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndIsRalrolorUser(ByVal e As IAsyncResult) As Messages.SecurityService.IsRalrolorUser.Response Implements ISecurityService.EndIsRalrolorUser
            ' The argument is not inspected.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Is Supervisor "
        ''' <summary>
        ''' Sends "IsSupervisor". The yes-or-no result, whatever form it takes in
        ''' IsSupervisor.Response, is returned untouched.
        ''' </summary>
        Public Function IsSupervisor(request As Messages.SecurityService.IsSupervisor.Request) As Messages.SecurityService.IsSupervisor.Response Implements ISecurityService.IsSupervisor
            ' The reflected name is "IsSupervisor", so this proxy method is tied by name to the
            ' operation of the same name.
            Return Execute(Of Messages.SecurityService.IsSupervisor.Request, Messages.SecurityService.IsSupervisor.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Attribute has no run-time effect.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginIsSupervisor(ByVal request As Messages.SecurityService.IsSupervisor.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginIsSupervisor
            ' callback and [object] are discarded by the immediate throw.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half of the IsSupervisor pair.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndIsSupervisor(ByVal e As IAsyncResult) As Messages.SecurityService.IsSupervisor.Response Implements ISecurityService.EndIsSupervisor
            ' Throws for any e.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Is Valid Diamond Login "
        ''' <summary>
        ''' IsValidDiamondLogin and IsValidLogin are separate operations with separate names sent to
        ''' Execute. The proxy treats them identically and adds no login logic of its own.
        ''' </summary>
        Public Function IsValidDiamondLogin(request As Messages.SecurityService.IsValidDiamondLogin.Request) As Messages.SecurityService.IsValidDiamondLogin.Response Implements ISecurityService.IsValidDiamondLogin
            ' Reflection yields "IsValidDiamondLogin". Because it differs from "IsValidLogin" only
            ' by the inner word, a rename that dropped that word would send the other operation's
            ' name.
            Return Execute(Of Messages.SecurityService.IsValidDiamondLogin.Request, Messages.SecurityService.IsValidDiamondLogin.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' Editor-only hiding.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginIsValidDiamondLogin(ByVal request As Messages.SecurityService.IsValidDiamondLogin.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginIsValidDiamondLogin
            ' Credentials in the request are not read before the throw.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End stub for IsValidDiamondLogin.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndIsValidDiamondLogin(ByVal e As IAsyncResult) As Messages.SecurityService.IsValidDiamondLogin.Response Implements ISecurityService.EndIsValidDiamondLogin
            ' Throws regardless of e.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Is Valid Login "
        ''' <summary>
        ''' Sends "IsValidLogin". The login result is returned unchanged, and the proxy keeps no
        ''' record of success or failure.
        ''' </summary>
        Public Function IsValidLogin(request As Messages.SecurityService.IsValidLogin.Request) As Messages.SecurityService.IsValidLogin.Response Implements ISecurityService.IsValidLogin
            ' No retry, caching or counting of attempts happens here. Each call goes once to
            ' Execute.
            Return Execute(Of Messages.SecurityService.IsValidLogin.Request, Messages.SecurityService.IsValidLogin.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Editor attribute only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginIsValidLogin(ByVal request As Messages.SecurityService.IsValidLogin.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginIsValidLogin
            ' Throws before using any argument.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half of the IsValidLogin pair.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndIsValidLogin(ByVal e As IAsyncResult) As Messages.SecurityService.IsValidLogin.Response Implements ISecurityService.EndIsValidLogin
            ' Throws for any e.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Does Login And Domain Exist "
        ''' <summary>
        ''' The login and domain values travel inside the request object. Nothing here reads or
        ''' trims them before forwarding.
        ''' </summary>
        Public Function DoesLoginAndDomainExist(request As Messages.SecurityService.DoesLoginAndDomainExist.Request) As Messages.SecurityService.DoesLoginAndDomainExist.Response Implements ISecurityService.DoesLoginAndDomainExist
            ' The reflected name is "DoesLoginAndDomainExist". An empty or Nothing login in the
            ' request reaches Execute just as it was given.
            Return Execute(Of Messages.SecurityService.DoesLoginAndDomainExist.Request, Messages.SecurityService.DoesLoginAndDomainExist.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden from editor listings only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDoesLoginAndDomainExist(ByVal request As Messages.SecurityService.DoesLoginAndDomainExist.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginDoesLoginAndDomainExist
            ' No request data is read before the exception.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End stub for DoesLoginAndDomainExist.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDoesLoginAndDomainExist(ByVal e As IAsyncResult) As Messages.SecurityService.DoesLoginAndDomainExist.Response Implements ISecurityService.EndDoesLoginAndDomainExist
            ' Throws whatever e holds.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Signed On User Login "
        ''' <summary>
        ''' Sends "SignedOnUserLogin", a separate operation from GetSignedOnUser and
        ''' GetSignedOnUserId.
        ''' </summary>
        Public Function SignedOnUserLogin(request As Messages.SecurityService.SignedOnUserLogin.Request) As Messages.SecurityService.SignedOnUserLogin.Response Implements ISecurityService.SignedOnUserLogin
            ' Reflection supplies the exact identifier "SignedOnUserLogin", so the order of words
            ' in the method name matters.
            Return Execute(Of Messages.SecurityService.SignedOnUserLogin.Request, Messages.SecurityService.SignedOnUserLogin.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Editor attribute only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSignedOnUserLogin(ByVal request As Messages.SecurityService.SignedOnUserLogin.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginSignedOnUserLogin
            ' Throws immediately.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half for SignedOnUserLogin.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSignedOnUserLogin(ByVal e As IAsyncResult) As Messages.SecurityService.SignedOnUserLogin.Response Implements ISecurityService.EndSignedOnUserLogin
            ' e is not examined.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Valid User "
        ''' <summary>
        ''' Sends "ValidUser". It is separate from IsValidLogin and IsValidDiamondLogin, with its
        ''' own message types.
        ''' </summary>
        Public Function ValidUser(request As Messages.SecurityService.ValidUser.Request) As Messages.SecurityService.ValidUser.Response Implements ISecurityService.ValidUser
            ' The result is not combined with any other check in this class.
            Return Execute(Of Messages.SecurityService.ValidUser.Request, Messages.SecurityService.ValidUser.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden only from editor listings.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginValidUser(ByVal request As Messages.SecurityService.ValidUser.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginValidUser
            ' Throws before the callback or state could be used.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End stub for ValidUser.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndValidUser(ByVal e As IAsyncResult) As Messages.SecurityService.ValidUser.Response Implements ISecurityService.EndValidUser
            ' Throws for any e.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " User Has Authority "
        ''' <summary>
        ''' Sends "UserHasAuthority". Whether authority is granted is decided outside this class,
        ''' and the response comes back unaltered.
        ''' </summary>
        Public Function UserHasAuthority(request As Messages.SecurityService.UserHasAuthority.Request) As Messages.SecurityService.UserHasAuthority.Response Implements ISecurityService.UserHasAuthority
            ' The UserHasAuthority message pair is used here. UserHasAuthorityById below uses its
            ' own pair.
            Return Execute(Of Messages.SecurityService.UserHasAuthority.Request, Messages.SecurityService.UserHasAuthority.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Editor-only hiding.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginUserHasAuthority(ByVal request As Messages.SecurityService.UserHasAuthority.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginUserHasAuthority
            ' No arguments are used.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half of the UserHasAuthority pair.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndUserHasAuthority(ByVal e As IAsyncResult) As Messages.SecurityService.UserHasAuthority.Response Implements ISecurityService.EndUserHasAuthority
            ' Throws whatever e is.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " User Has Authority By Id "
        ''' <summary>
        ''' The reflected name is "UserHasAuthorityById". Only the "ById" suffix sets it apart from
        ''' UserHasAuthority.
        ''' </summary>
        Public Function UserHasAuthorityById(request As Messages.SecurityService.UserHasAuthorityById.Request) As Messages.SecurityService.UserHasAuthorityById.Response Implements ISecurityService.UserHasAuthorityById
            ' The request type is UserHasAuthorityById.Request, so callers holding a
            ' UserHasAuthority.Request cannot reach this operation by mistake.
            Return Execute(Of Messages.SecurityService.UserHasAuthorityById.Request, Messages.SecurityService.UserHasAuthorityById.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Editor attribute only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginUserHasAuthorityById(ByVal request As Messages.SecurityService.UserHasAuthorityById.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginUserHasAuthorityById
            ' Throws at once.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End stub for UserHasAuthorityById.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndUserHasAuthorityById(ByVal e As IAsyncResult) As Messages.SecurityService.UserHasAuthorityById.Response Implements ISecurityService.EndUserHasAuthorityById
            ' e is not read.
            Throw New NotImplementedException()
        End Function
#End Region


#Region " Update User Is Locked "
        ''' <summary>
        ''' Unlike the lookups around it, this operation changes stored state. It is still forwarded
        ''' through the same Execute path, with no extra step in this class.
        ''' </summary>
        Public Function UpdateUserIsLocked(request As Messages.SecurityService.UpdateUserIsLocked.Request) As Messages.SecurityService.UpdateUserIsLocked.Response Implements ISecurityService.UpdateUserIsLocked
            ' Sends "UpdateUserIsLocked". Calling it twice with the same request makes two
            ' separate Execute calls, since nothing here detects duplicates.
            Return Execute(Of Messages.SecurityService.UpdateUserIsLocked.Request, Messages.SecurityService.UpdateUserIsLocked.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden from editor listings only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginUpdateUserIsLocked(ByVal request As Messages.SecurityService.UpdateUserIsLocked.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginUpdateUserIsLocked
            ' The throw comes before the lock change could be sent, so a call to this stub changes
            ' nothing.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half for UpdateUserIsLocked.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndUpdateUserIsLocked(ByVal e As IAsyncResult) As Messages.SecurityService.UpdateUserIsLocked.Response Implements ISecurityService.EndUpdateUserIsLocked
            ' Throws for any e.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Decrypt Tax Number "
        ''' <summary>
        ''' This decrypt operation and the others below go through the same Execute path as the
        ''' plain lookups. This class adds no restriction on who may call them.
        ''' </summary>
        Public Function DecryptTaxNumber(request As Messages.SecurityService.DecryptTaxNumber.Request) As Messages.SecurityService.DecryptTaxNumber.Response Implements ISecurityService.DecryptTaxNumber
            ' Sends "DecryptTaxNumber". The decrypted value, if the Response holds one, is passed
            ' straight back to the caller without being kept in this class.
            Return Execute(Of Messages.SecurityService.DecryptTaxNumber.Request, Messages.SecurityService.DecryptTaxNumber.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' Editor-only hiding.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDecryptTaxNumber(ByVal request As Messages.SecurityService.DecryptTaxNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginDecryptTaxNumber
            ' The request is not forwarded before the throw.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End stub for DecryptTaxNumber.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDecryptTaxNumber(ByVal e As IAsyncResult) As Messages.SecurityService.DecryptTaxNumber.Response Implements ISecurityService.EndDecryptTaxNumber
            ' Throws whatever e holds.
            Throw New NotImplementedException()
        End Function
#End Region

#Region " Decrypt License Number "
        ''' <summary>
        ''' Sends "DecryptLicenseNumber", with its own message pair separate from the tax, card and
        ''' account operations.
        ''' </summary>
        Public Function DecryptLicenseNumber(request As Messages.SecurityService.DecryptLicenseNumber.Request) As Messages.SecurityService.DecryptLicenseNumber.Response Implements ISecurityService.DecryptLicenseNumber
            ' The reflected name is "DecryptLicenseNumber". Each Decrypt method passes its own
            ' name, which is how Execute is told which value kind is requested.
            Return Execute(Of Messages.SecurityService.DecryptLicenseNumber.Request, Messages.SecurityService.DecryptLicenseNumber.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Editor attribute only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDecryptLicenseNumber(ByVal request As Messages.SecurityService.DecryptLicenseNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginDecryptLicenseNumber
            ' Throws at once.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half of the DecryptLicenseNumber pair.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDecryptLicenseNumber(ByVal e As IAsyncResult) As Messages.SecurityService.DecryptLicenseNumber.Response Implements ISecurityService.EndDecryptLicenseNumber
            ' e is not examined.
            Throw New NotImplementedException()
        End Function

#End Region


#Region " Encrypt "
        ''' <summary>
        ''' Encrypt and EncryptMultipleItems are separate operations. Each sends its own method name
        ''' to Execute.
        ''' </summary>
        Public Function Encrypt(request As Messages.SecurityService.Encrypt.Request) As Messages.SecurityService.Encrypt.Response Implements ISecurityService.Encrypt
            ' The reflected name here is "Encrypt". It is a prefix of "EncryptMultipleItems", but
            ' the whole string is sent, so the two stay distinct.
            Return Execute(Of Messages.SecurityService.Encrypt.Request, Messages.SecurityService.Encrypt.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden from editor listings only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginEncrypt(ByVal request As Messages.SecurityService.Encrypt.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginEncrypt
            ' Nothing is encrypted or forwarded before the exception.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End stub for Encrypt.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndEncrypt(ByVal e As IAsyncResult) As Messages.SecurityService.Encrypt.Response Implements ISecurityService.EndEncrypt
            ' Throws for any e.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Decrypt Credit Card Number "
        ''' <summary>
        ''' Sends "DecryptCreditCardNumber". The request is forwarded without masking or formatting
        ''' in this class.
        ''' </summary>
        Public Function DecryptCreditCardNumber(request As Messages.SecurityService.DecryptCreditCardNumber.Request) As Messages.SecurityService.DecryptCreditCardNumber.Response Implements ISecurityService.DecryptCreditCardNumber
            ' The type arguments name the DecryptCreditCardNumber messages, matching the declared
            ' return type.
            Return Execute(Of Messages.SecurityService.DecryptCreditCardNumber.Request, Messages.SecurityService.DecryptCreditCardNumber.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Editor-only hiding.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDecryptCreditCardNumber(ByVal request As Messages.SecurityService.DecryptCreditCardNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginDecryptCreditCardNumber
            ' Throws before any argument is used.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half for DecryptCreditCardNumber.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDecryptCreditCardNumber(ByVal e As IAsyncResult) As Messages.SecurityService.DecryptCreditCardNumber.Response Implements ISecurityService.EndDecryptCreditCardNumber
            ' e is not read.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Decrypt E F T Account Number "
        ''' <summary>
        ''' The reflected name is "DecryptEftAccountNumber", spelled with "Eft" exactly as in the
        ''' method identifier.
        ''' </summary>
        Public Function DecryptEftAccountNumber(request As Messages.SecurityService.DecryptEftAccountNumber.Request) As Messages.SecurityService.DecryptEftAccountNumber.Response Implements ISecurityService.DecryptEftAccountNumber
            ' Forwarded unchanged. The response is returned as Execute produced it.
            Return Execute(Of Messages.SecurityService.DecryptEftAccountNumber.Request, Messages.SecurityService.DecryptEftAccountNumber.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Editor attribute only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDecryptEftAccountNumber(ByVal request As Messages.SecurityService.DecryptEftAccountNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginDecryptEftAccountNumber
            ' Throws at once.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End stub for DecryptEftAccountNumber.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDecryptEftAccountNumber(ByVal e As IAsyncResult) As Messages.SecurityService.DecryptEftAccountNumber.Response Implements ISecurityService.EndDecryptEftAccountNumber
            ' Throws whatever e holds.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Decrypt Bank Account Number "
        ''' <summary>
        ''' DecryptBankAccountNumber and DecryptBankAccount further down are distinct operations
        ''' with different names sent to Execute. Merging or renaming either one changes which
        ''' operation is requested.
        ''' </summary>
        Public Function DecryptBankAccountNumber(request As Messages.SecurityService.DecryptBankAccountNumber.Request) As Messages.SecurityService.DecryptBankAccountNumber.Response Implements ISecurityService.DecryptBankAccountNumber
            ' The reflected name is "DecryptBankAccountNumber".
            Return Execute(Of Messages.SecurityService.DecryptBankAccountNumber.Request, Messages.SecurityService.DecryptBankAccountNumber.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden only from editor listings.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDecryptBankAccountNumber(ByVal request As Messages.SecurityService.DecryptBankAccountNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginDecryptBankAccountNumber
            ' No decryption request is sent before the throw.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half of the DecryptBankAccountNumber pair.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDecryptBankAccountNumber(ByVal e As IAsyncResult) As Messages.SecurityService.DecryptBankAccountNumber.Response Implements ISecurityService.EndDecryptBankAccountNumber
            ' Throws for any e.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Decrypt Multiple Items "
        ''' <summary>
        ''' The request is forwarded whole. This class does not split the items or loop over them.
        ''' </summary>
        Public Function DecryptMultipleItems(request As Messages.SecurityService.DecryptMultipleItems.Request) As Messages.SecurityService.DecryptMultipleItems.Response Implements ISecurityService.DecryptMultipleItems
            ' Sends "DecryptMultipleItems". An empty item collection in the request is forwarded
            ' as is, since this class does not check the count.
            Return Execute(Of Messages.SecurityService.DecryptMultipleItems.Request, Messages.SecurityService.DecryptMultipleItems.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Editor-only hiding.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDecryptMultipleItems(ByVal request As Messages.SecurityService.DecryptMultipleItems.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginDecryptMultipleItems
            ' Throws before the items are looked at.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End stub for DecryptMultipleItems.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDecryptMultipleItems(ByVal e As IAsyncResult) As Messages.SecurityService.DecryptMultipleItems.Response Implements ISecurityService.EndDecryptMultipleItems
            ' e is not examined.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Encrypt Multiple Items "
        ''' <summary>
        ''' Sends "EncryptMultipleItems". It is the counterpart of DecryptMultipleItems and is
        ''' forwarded whole, without splitting.
        ''' </summary>
        Public Function EncryptMultipleItems(request As Messages.SecurityService.EncryptMultipleItems.Request) As Messages.SecurityService.EncryptMultipleItems.Response Implements ISecurityService.EncryptMultipleItems
            ' Unlike Encrypt, the request here is EncryptMultipleItems.Request, so single-value
            ' and batch requests cannot be mixed up by the compiler.
            Return Execute(Of Messages.SecurityService.EncryptMultipleItems.Request, Messages.SecurityService.EncryptMultipleItems.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Editor attribute only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginEncryptMultipleItems(ByVal request As Messages.SecurityService.EncryptMultipleItems.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginEncryptMultipleItems
            ' Throws at once.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half for EncryptMultipleItems.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndEncryptMultipleItems(ByVal e As IAsyncResult) As Messages.SecurityService.EncryptMultipleItems.Response Implements ISecurityService.EndEncryptMultipleItems
            ' Throws for any e.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Check Password Complexity "
        ''' <summary>
        ''' Password values travel inside the request object and are passed to Execute as given.
        ''' They are not read, hashed or logged here.
        ''' </summary>
        Public Function CheckPasswordComplexity(request As Messages.SecurityService.CheckPasswordComplexity.Request) As Messages.SecurityService.CheckPasswordComplexity.Response Implements ISecurityService.CheckPasswordComplexity
            ' The reflected name is "CheckPasswordComplexity". The verdict in the Response is
            ' returned unchanged.
            Return Execute(Of Messages.SecurityService.CheckPasswordComplexity.Request, Messages.SecurityService.CheckPasswordComplexity.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden from editor listings only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginCheckPasswordComplexity(ByVal request As Messages.SecurityService.CheckPasswordComplexity.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginCheckPasswordComplexity
            ' The password in the request is not read before the throw.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End stub for CheckPasswordComplexity.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndCheckPasswordComplexity(ByVal e As IAsyncResult) As Messages.SecurityService.CheckPasswordComplexity.Response Implements ISecurityService.EndCheckPasswordComplexity
            ' e is not read.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Change User Password "
        ''' <summary>
        ''' Forwarded the same way as CheckPasswordComplexity. Any complexity rule is applied
        ''' outside this class.
        ''' </summary>
        Public Function ChangeUserPassword(request As Messages.SecurityService.ChangeUserPassword.Request) As Messages.SecurityService.ChangeUserPassword.Response Implements ISecurityService.ChangeUserPassword
            ' Sends "ChangeUserPassword". This method does not call CheckPasswordComplexity first,
            ' so callers that want that check make the call themselves.
            Return Execute(Of Messages.SecurityService.ChangeUserPassword.Request, Messages.SecurityService.ChangeUserPassword.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Editor-only hiding.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginChangeUserPassword(ByVal request As Messages.SecurityService.ChangeUserPassword.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginChangeUserPassword
            ' Throws before any password change is sent.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half for ChangeUserPassword.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndChangeUserPassword(ByVal e As IAsyncResult) As Messages.SecurityService.ChangeUserPassword.Response Implements ISecurityService.EndChangeUserPassword
            ' Throws whatever e holds.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Load Password Policy "
        ''' <summary>
        ''' LoadPasswordPolicy and SavePasswordPolicy form a read/write pair. Both go through
        ''' Execute with their own reflected names.
        ''' </summary>
        Public Function LoadPasswordPolicy(request As Messages.SecurityService.LoadPasswordPolicy.Request) As Messages.SecurityService.LoadPasswordPolicy.Response Implements ISecurityService.LoadPasswordPolicy
            ' Sends "LoadPasswordPolicy". The policy in the Response is not cached, so each call
            ' goes to Execute again.
            Return Execute(Of Messages.SecurityService.LoadPasswordPolicy.Request, Messages.SecurityService.LoadPasswordPolicy.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Editor attribute only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadPasswordPolicy(ByVal request As Messages.SecurityService.LoadPasswordPolicy.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginLoadPasswordPolicy
            ' Throws at once.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End stub for LoadPasswordPolicy.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadPasswordPolicy(ByVal e As IAsyncResult) As Messages.SecurityService.LoadPasswordPolicy.Response Implements ISecurityService.EndLoadPasswordPolicy
            ' e is not examined.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Save Password Policy "
        ''' <summary>
        ''' Sends "SavePasswordPolicy". Nothing here compares the new policy with one loaded
        ''' earlier. The request goes through as given.
        ''' </summary>
        Public Function SavePasswordPolicy(request As Messages.SecurityService.SavePasswordPolicy.Request) As Messages.SecurityService.SavePasswordPolicy.Response Implements ISecurityService.SavePasswordPolicy
            ' The SavePasswordPolicy message pair is used. The Load pair has different types, so a
            ' loaded response cannot be passed back here directly.
            Return Execute(Of Messages.SecurityService.SavePasswordPolicy.Request, Messages.SecurityService.SavePasswordPolicy.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden from editor listings only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSavePasswordPolicy(ByVal request As Messages.SecurityService.SavePasswordPolicy.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginSavePasswordPolicy
            ' Throws before any save is sent.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half for SavePasswordPolicy.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSavePasswordPolicy(ByVal e As IAsyncResult) As Messages.SecurityService.SavePasswordPolicy.Response Implements ISecurityService.EndSavePasswordPolicy
            ' Throws for any e.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Load UsersUserSecurityQuestion Link For LoginName "
        ''' <summary>
        ''' The long method name is also the string sent to Execute. Shortening it changes the
        ''' operation requested.
        ''' </summary>
        Public Function LoadUsersUserSecurityQuestionLinkForLoginName(request As Messages.SecurityService.LoadUsersUserSecurityQuestionLinkForLoginName.Request) As Messages.SecurityService.LoadUsersUserSecurityQuestionLinkForLoginName.Response Implements ISecurityService.LoadUsersUserSecurityQuestionLinkForLoginName
            ' The reflected name is the whole identifier,
            ' "LoadUsersUserSecurityQuestionLinkForLoginName", character for character.
            Return Execute(Of Messages.SecurityService.LoadUsersUserSecurityQuestionLinkForLoginName.Request, Messages.SecurityService.LoadUsersUserSecurityQuestionLinkForLoginName.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Editor-only hiding.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadUsersUserSecurityQuestionLinkForLoginName(ByVal request As Messages.SecurityService.LoadUsersUserSecurityQuestionLinkForLoginName.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginLoadUsersUserSecurityQuestionLinkForLoginName
            ' Throws at once.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End stub for the long Load operation.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadUsersUserSecurityQuestionLinkForLoginName(ByVal e As IAsyncResult) As Messages.SecurityService.LoadUsersUserSecurityQuestionLinkForLoginName.Response Implements ISecurityService.EndLoadUsersUserSecurityQuestionLinkForLoginName
            ' e is not read.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Verify Answers UsersUserSecurityQuestion Link For LoginName "
        ''' <summary>
        ''' Sends "VerifyAnswersUsersUserSecurityQuestionLinkForLoginName". The answers in the
        ''' request are not compared with anything loaded by the Load operation above. Each call
        ''' stands alone here.
        ''' </summary>
        Public Function VerifyAnswersUsersUserSecurityQuestionLinkForLoginName(request As Messages.SecurityService.VerifyAnswersUsersUserSecurityQuestionLinkForLoginName.Request) As Messages.SecurityService.VerifyAnswersUsersUserSecurityQuestionLinkForLoginName.Response Implements ISecurityService.VerifyAnswersUsersUserSecurityQuestionLinkForLoginName
            ' The reflected name matches the identifier exactly, so the long name has to stay
            ' equal to the operation name Execute expects.
            Return Execute(Of Messages.SecurityService.VerifyAnswersUsersUserSecurityQuestionLinkForLoginName.Request, Messages.SecurityService.VerifyAnswersUsersUserSecurityQuestionLinkForLoginName.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Editor attribute only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginVerifyAnswersUsersUserSecurityQuestionLinkForLoginName(ByVal request As Messages.SecurityService.VerifyAnswersUsersUserSecurityQuestionLinkForLoginName.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginVerifyAnswersUsersUserSecurityQuestionLinkForLoginName
            ' Throws before any answers are forwarded.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half of the VerifyAnswers pair.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndVerifyAnswersUsersUserSecurityQuestionLinkForLoginName(ByVal e As IAsyncResult) As Messages.SecurityService.VerifyAnswersUsersUserSecurityQuestionLinkForLoginName.Response Implements ISecurityService.EndVerifyAnswersUsersUserSecurityQuestionLinkForLoginName
            ' Throws whatever e holds.
            Throw New NotImplementedException()
        End Function


#End Region

#Region " Get User Registration ClientId "
        ''' <summary>
        ''' ISecurityService declares no Begin/End pair for this operation, so none is implemented
        ''' here.
        ''' </summary>
        Public Function GetUserRegistrationClientId(request As Messages.SecurityService.GetUserRegistrationClientId.Request) As Messages.SecurityService.GetUserRegistrationClientId.Response Implements ISecurityService.GetUserRegistrationClientId
            ' The reflected name is "GetUserRegistrationClientId". A missing id in the Response is
            ' returned as is, with no default filled in.
            Return Execute(Of Messages.SecurityService.GetUserRegistrationClientId.Request, Messages.SecurityService.GetUserRegistrationClientId.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
#End Region

#Region " Client Has User Associated "
        ''' <summary>
        ''' Sends "ClientHasUserAssociated". The answer is returned without interpretation.
        ''' </summary>
        Public Function ClientHasUserAssociated(request As Messages.SecurityService.ClientHasUserAssociated.Request) As Messages.SecurityService.ClientHasUserAssociated.Response Implements ISecurityService.ClientHasUserAssociated
            ' Reflection supplies "ClientHasUserAssociated" as the operation name.
            Return Execute(Of Messages.SecurityService.ClientHasUserAssociated.Request, Messages.SecurityService.ClientHasUserAssociated.Response)(request, MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Hidden from editor listings only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginClientHasUserAssociated(ByVal request As Messages.SecurityService.ClientHasUserAssociated.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginClientHasUserAssociated
            ' Throws at once.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End stub for ClientHasUserAssociated.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndClientHasUserAssociated(ByVal e As IAsyncResult) As Messages.SecurityService.ClientHasUserAssociated.Response Implements ISecurityService.EndClientHasUserAssociated
            ' e is not examined.
            Throw New NotImplementedException()
        End Function
#End Region

#Region " Verify Users Email Address "

        ''' <summary>
        ''' Sends "VerifyUsersEmailAddress". The address in the request is neither parsed nor
        ''' normalised here.
        ''' </summary>
        Public Function VerifyUsersEmailAddress(request As Messages.SecurityService.VerifyUsersEmailAddress.Request) As Messages.SecurityService.VerifyUsersEmailAddress.Response Implements ISecurityService.VerifyUsersEmailAddress
            ' Forwarded unchanged under its reflected name.
            Return Execute(Of Messages.SecurityService.VerifyUsersEmailAddress.Request, Messages.SecurityService.VerifyUsersEmailAddress.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Editor-only hiding.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginVerifyUsersEmailAddress(ByVal request As Messages.SecurityService.VerifyUsersEmailAddress.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginVerifyUsersEmailAddress
            ' Throws before the request is read.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half for VerifyUsersEmailAddress.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndVerifyUsersEmailAddress(ByVal e As IAsyncResult) As Messages.SecurityService.VerifyUsersEmailAddress.Response Implements ISecurityService.EndVerifyUsersEmailAddress
            ' Throws for any e.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Generate Temporary Password "
        ''' <summary>
        ''' ISecurityService declares no Begin/End pair for this operation, so only the synchronous
        ''' form exists.
        ''' </summary>
        Public Function GenerateTemporaryPassword(request As Messages.SecurityService.GenerateTemporaryPassword.Request) As Messages.SecurityService.GenerateTemporaryPassword.Response Implements ISecurityService.GenerateTemporaryPassword
            ' The reflected name is "GenerateTemporaryPassword". The generated value comes back
            ' inside the Response and is not stored in this class.
            Return Execute(Of Messages.SecurityService.GenerateTemporaryPassword.Request, Messages.SecurityService.GenerateTemporaryPassword.Response)(request, MethodBase.GetCurrentMethod.Name)

        End Function

#End Region

#Region " Hash Password "
        ''' <summary>
        ''' HashPassword and HashNewPassword are separate operations. Each sends its own reflected
        ''' name to Execute, so keep them distinct.
        ''' </summary>
        Public Function HashPassword(request As Messages.SecurityService.HashPassword.Request) As Messages.SecurityService.HashPassword.Response Implements ISecurityService.HashPassword
            ' Sends "HashPassword". The hash in the Response is returned as produced.
            Return Execute(Of Messages.SecurityService.HashPassword.Request, Messages.SecurityService.HashPassword.Response)(request, MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Editor attribute only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginHashPassword(ByVal request As Messages.SecurityService.HashPassword.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginHashPassword
            ' Throws before the password is used.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End stub for HashPassword.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndHashPassword(ByVal e As IAsyncResult) As Messages.SecurityService.HashPassword.Response Implements ISecurityService.EndHashPassword
            ' e is not read.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Hash New Password "
        ''' <summary>
        ''' The reflected name is "HashNewPassword", with its own message pair separate from
        ''' HashPassword's.
        ''' </summary>
        Public Function HashNewPassword(request As Messages.SecurityService.HashNewPassword.Request) As Messages.SecurityService.HashNewPassword.Response Implements ISecurityService.HashNewPassword
            ' Forwarded unchanged. This class does not combine this call with ChangeUserPassword.
            Return Execute(Of Messages.SecurityService.HashNewPassword.Request, Messages.SecurityService.HashNewPassword.Response)(request, MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Hidden from editor listings only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginHashNewPassword(ByVal request As Messages.SecurityService.HashNewPassword.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginHashNewPassword
            ' Throws at once.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half for HashNewPassword.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndHashNewPassword(ByVal e As IAsyncResult) As Messages.SecurityService.HashNewPassword.Response Implements ISecurityService.EndHashNewPassword
            ' Throws whatever e holds.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Load Companies For User "
        ''' <summary>
        ''' Sends "LoadCompaniesForUser", which has its own message types apart from
        ''' GetViewableCompanies. An empty result list is returned as is.
        ''' </summary>
        Public Function LoadCompaniesForUser(request As Messages.SecurityService.LoadCompaniesForUser.Request) As Messages.SecurityService.LoadCompaniesForUser.Response Implements ISecurityService.LoadCompaniesForUser
            ' The reflected name is "LoadCompaniesForUser".
            Return Execute(Of Messages.SecurityService.LoadCompaniesForUser.Request, Messages.SecurityService.LoadCompaniesForUser.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Editor-only hiding.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadCompaniesForUser(ByVal request As Messages.SecurityService.LoadCompaniesForUser.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginLoadCompaniesForUser
            ' Throws before any argument is used.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End stub for LoadCompaniesForUser.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadCompaniesForUser(ByVal e As IAsyncResult) As Messages.SecurityService.LoadCompaniesForUser.Response Implements ISecurityService.EndLoadCompaniesForUser
            ' e is not examined.
            Throw New NotImplementedException()
        End Function

#End Region

#Region " Decrypt Bank Account "
        ''' <summary>
        ''' The reflected name is "DecryptBankAccount". It is a prefix of
        ''' "DecryptBankAccountNumber", but the whole string is sent, so each reaches its own
        ''' operation.
        ''' </summary>
        Public Function DecryptBankAccount(request As Messages.SecurityService.DecryptBankAccount.Request) As Messages.SecurityService.DecryptBankAccount.Response Implements ISecurityService.DecryptBankAccount
            ' Uses the DecryptBankAccount message pair, not the Number variant's.
            Return Execute(Of Messages.SecurityService.DecryptBankAccount.Request, Messages.SecurityService.DecryptBankAccount.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' Editor attribute only.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDecryptBankAccount(ByVal request As Messages.SecurityService.DecryptBankAccount.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements ISecurityService.BeginDecryptBankAccount
            ' Throws at once.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half for DecryptBankAccount.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDecryptBankAccount(ByVal e As IAsyncResult) As Messages.SecurityService.DecryptBankAccount.Response Implements ISecurityService.EndDecryptBankAccount
            ' Throws for any e.
            Throw New NotImplementedException()
        End Function
#End Region


#Region " Two-Factor Authentication "

        ''' <summary>
        ''' Every operation in this region passes a literal name instead of
        ''' MethodBase.GetCurrentMethod.Name. Each literal has to be kept equal to its method name
        ''' by hand. ISecurityService declares no Begin/End pairs for these operations, so none are
        ''' implemented.
        ''' </summary>
        Public Function CreateUserToken(request As Messages.SecurityService.CreateUserToken.Request) As Messages.SecurityService.CreateUserToken.Response Implements ISecurityService.CreateUserToken
            ' Example: renaming this method to MakeToken, while keeping Implements
            ' ISecurityService.CreateUserToken, still sends "CreateUserToken". A method using
            ' reflection would send "MakeToken" instead.
            Return Execute(Of Messages.SecurityService.CreateUserToken.Request, Messages.SecurityService.CreateUserToken.Response)(request, "CreateUserToken")
        End Function

        ''' <summary>
        ''' The literal "InitializeAuthenticatorAppConfiguration" must stay equal to the method name
        ''' if the method is renamed.
        ''' </summary>
        Public Function InitializeAuthenticatorAppConfiguration(request As Messages.SecurityService.InitializeAuthenticatorAppConfiguration.Request) As Messages.SecurityService.InitializeAuthenticatorAppConfiguration.Response Implements ISecurityService.InitializeAuthenticatorAppConfiguration
            ' A misspelled literal still compiles, because the compiler checks only that the type
            ' arguments match the declared return type, not the string.
            Return Execute(Of Messages.SecurityService.InitializeAuthenticatorAppConfiguration.Request, Messages.SecurityService.InitializeAuthenticatorAppConfiguration.Response)(request, "InitializeAuthenticatorAppConfiguration")
        End Function

        ''' <summary>
        ''' Bound to ISecurityService.InitializePhoneConfiguration, with its own message pair apart
        ''' from the authenticator-app setup.
        ''' </summary>
        Public Function InitializePhoneConfiguration(request As Messages.SecurityService.InitializePhoneConfiguration.Request) As Messages.SecurityService.InitializePhoneConfiguration.Response Implements ISecurityService.InitializePhoneConfiguration
            ' The literal here is "InitializePhoneConfiguration". Renaming the method leaves this
            ' string unchanged.
            Return Execute(Of Messages.SecurityService.InitializePhoneConfiguration.Request, Messages.SecurityService.InitializePhoneConfiguration.Response)(request, "InitializePhoneConfiguration")
        End Function

        ''' <summary>
        ''' Load and Save of the settings are separate operations. Each sends its own literal name.
        ''' </summary>
        Public Function LoadUserMultiFactorAuthenticationSettings(request As Messages.SecurityService.LoadUserMultiFactorAuthenticationSettings.Request) As Messages.SecurityService.LoadUserMultiFactorAuthenticationSettings.Response Implements ISecurityService.LoadUserMultiFactorAuthenticationSettings
            ' Sends "LoadUserMultiFactorAuthenticationSettings". The settings are returned without
            ' caching.
            Return Execute(Of Messages.SecurityService.LoadUserMultiFactorAuthenticationSettings.Request, Messages.SecurityService.LoadUserMultiFactorAuthenticationSettings.Response)(request, "LoadUserMultiFactorAuthenticationSettings")
        End Function

        ''' <summary>
        ''' The Save counterpart of the settings pair. It does not load the current settings first
        ''' or compare against them.
        ''' </summary>
        Public Function SaveUserMultiFactorAuthenticationSettings(request As Messages.SecurityService.SaveUserMultiFactorAuthenticationSettings.Request) As Messages.SecurityService.SaveUserMultiFactorAuthenticationSettings.Response Implements ISecurityService.SaveUserMultiFactorAuthenticationSettings
            ' The literal "SaveUserMultiFactorAuthenticationSettings" has to match the method
            ' name, character for character.
            Return Execute(Of Messages.SecurityService.SaveUserMultiFactorAuthenticationSettings.Request, Messages.SecurityService.SaveUserMultiFactorAuthenticationSettings.Response)(request, "SaveUserMultiFactorAuthenticationSettings")
        End Function

        ''' <summary>
        ''' Sends "SendSecurityCode". Repeated calls each go to Execute, since this class does not
        ''' throttle them or keep the code.
        ''' </summary>
        Public Function SendSecurityCode(request As Messages.SecurityService.SendSecurityCode.Request) As Messages.SecurityService.SendSecurityCode.Response Implements ISecurityService.SendSecurityCode
            ' The literal string, not reflection, names this operation.
            Return Execute(Of Messages.SecurityService.SendSecurityCode.Request, Messages.SecurityService.SendSecurityCode.Response)(request, "SendSecurityCode")
        End Function

        ''' <summary>
        ''' Verify operations are forwarded the same way as the Initialize operations. This class
        ''' does not check that an Initialize call happened first.
        ''' </summary>
        Public Function VerifyAuthenticatorAppConfiguration(request As Messages.SecurityService.VerifyAuthenticatorAppConfiguration.Request) As Messages.SecurityService.VerifyAuthenticatorAppConfiguration.Response Implements ISecurityService.VerifyAuthenticatorAppConfiguration
            ' The literal here is "VerifyAuthenticatorAppConfiguration". The result is returned
            ' unchanged.
            Return Execute(Of Messages.SecurityService.VerifyAuthenticatorAppConfiguration.Request, Messages.SecurityService.VerifyAuthenticatorAppConfiguration.Response)(request, "VerifyAuthenticatorAppConfiguration")
        End Function

        ''' <summary>
        ''' Bound to ISecurityService.VerifyPhoneConfiguration. Like the app variant, it does not
        ''' depend on any state in this class.
        ''' </summary>
        Public Function VerifyPhoneConfiguration(request As Messages.SecurityService.VerifyPhoneConfiguration.Request) As Messages.SecurityService.VerifyPhoneConfiguration.Response Implements ISecurityService.VerifyPhoneConfiguration
            ' Sends "VerifyPhoneConfiguration" as a literal, so renaming the method does not
            ' change the operation requested.
            Return Execute(Of Messages.SecurityService.VerifyPhoneConfiguration.Request, Messages.SecurityService.VerifyPhoneConfiguration.Response)(request, "VerifyPhoneConfiguration")
        End Function

        ''' <summary>
        ''' CreateUserToken and VerifyUserToken are independent calls here. No token is stored or
        ''' compared in this class.
        ''' </summary>
        Public Function VerifyUserToken(request As Messages.SecurityService.VerifyUserToken.Request) As Messages.SecurityService.VerifyUserToken.Response Implements ISecurityService.VerifyUserToken
            ' The literal "VerifyUserToken" is sent. The token travels only inside the request and
            ' response objects.
            Return Execute(Of Messages.SecurityService.VerifyUserToken.Request, Messages.SecurityService.VerifyUserToken.Response)(request, "VerifyUserToken")
        End Function
#End Region

        ''' <summary>
        ''' This operation sits outside every region and passes a literal name,
        ''' "DecryptInterfaceConfigSetting". The literal must be kept equal to the method name by
        ''' hand. ISecurityService declares no Begin/End pair for it.
        ''' </summary>
        Public Function DecryptInterfaceConfigSetting(request As Messages.SecurityService.DecryptInterfaceConfigSetting.Request) As Messages.SecurityService.DecryptInterfaceConfigSetting.Response Implements ISecurityService.DecryptInterfaceConfigSetting
            ' The request is forwarded unchanged, like the other decrypt operations. Nothing is
            ' checked here first.
            Return Execute(Of Messages.SecurityService.DecryptInterfaceConfigSetting.Request, Messages.SecurityService.DecryptInterfaceConfigSetting.Response)(request, "DecryptInterfaceConfigSetting")
        End Function

    End Class


End Namespace
