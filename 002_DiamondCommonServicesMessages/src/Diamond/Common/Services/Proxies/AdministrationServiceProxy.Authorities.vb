' Implements the authority, authority-group, authority-template, install-check and billing
' operations of IAdministrationService on the client side by handing each typed request to the
' Execute method inherited from ProxyBase. Each synchronous method passes two things: its request
' object and its own name, read at run time through reflection. It returns the response Execute
' yields, typed by the second generic argument. The Begin and End members match the interface's
' asynchronous signatures, are hidden from editors, and never reach Execute. No fields are
' declared in this part of the class, so calls share no state here and can be made in any order.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Namespace Global.Diamond.Common.Services.Proxies
Partial Public Class AdministrationServiceProxy
    Inherits ProxyBase
    Implements IAdministrationService

#Region "IAdministrationService Members"

    ''' <summary>
    ''' Forwards the request to Execute and returns its typed response. The operation name is not
    ''' written as a literal. GetCurrentMethod reads it from this method at run time, so here
    ''' Execute receives "AddAuthorityToAllUsersInUserType". Renaming the method changes that string
    ''' even though the Implements clause still binds the interface member.
    ''' </summary>
    Public Function AddAuthorityToAllUsersInUserType(ByVal request As Messages.AdministrationService.AddAuthorityToAllUsersInUserType.Request) As Messages.AdministrationService.AddAuthorityToAllUsersInUserType.Response Implements Interfaces.IAdministrationService.AddAuthorityToAllUsersInUserType
        ' The generic arguments go Request first, Response second. The second must be the type
        ' this function declares as its return, because Execute's result is returned as is.
        Return Execute(Of Messages.AdministrationService.AddAuthorityToAllUsersInUserType.Request, Messages.AdministrationService.AddAuthorityToAllUsersInUserType.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' EditorBrowsableState.Never hides this asynchronous entry point from IntelliSense. The
    ''' interface still requires it, and the synchronous AddAuthorityToAllUsersInUserType above is
    ''' the member that calls Execute. The parameter is written [object] because Object is a Visual
    ''' Basic keyword.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginAddAuthorityToAllUsersInUserType(ByVal request As Messages.AdministrationService.AddAuthorityToAllUsersInUserType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginAddAuthorityToAllUsersInUserType
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Hidden from IntelliSense like its Begin partner. Any result comes only from the synchronous
    ''' method, since this member does not call Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndAddAuthorityToAllUsersInUserType(ByVal e As IAsyncResult) As Messages.AdministrationService.AddAuthorityToAllUsersInUserType.Response Implements Interfaces.IAdministrationService.EndAddAuthorityToAllUsersInUserType
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Same forwarding pattern: the request and the reflected name
    ''' "RemoveAuthorityFromAllUsersInUserType" go to Execute. The response comes back typed as
    ''' RemoveAuthorityFromAllUsersInUserType.Response.
    ''' </summary>
    Public Function RemoveAuthorityFromAllUsersInUserType(ByVal request As Messages.AdministrationService.RemoveAuthorityFromAllUsersInUserType.Request) As Messages.AdministrationService.RemoveAuthorityFromAllUsersInUserType.Response Implements Interfaces.IAdministrationService.RemoveAuthorityFromAllUsersInUserType
        Return Execute(Of Messages.AdministrationService.RemoveAuthorityFromAllUsersInUserType.Request, Messages.AdministrationService.RemoveAuthorityFromAllUsersInUserType.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Hidden asynchronous counterpart kept for the interface contract. Callers reach Execute only
    ''' through RemoveAuthorityFromAllUsersInUserType.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginRemoveAuthorityFromAllUsersInUserType(ByVal request As Messages.AdministrationService.RemoveAuthorityFromAllUsersInUserType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginRemoveAuthorityFromAllUsersInUserType
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Completes the hidden Begin/End pair for RemoveAuthorityFromAllUsersInUserType. It does not
    ''' delegate to Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndRemoveAuthorityFromAllUsersInUserType(ByVal e As IAsyncResult) As Messages.AdministrationService.RemoveAuthorityFromAllUsersInUserType.Response Implements Interfaces.IAdministrationService.EndRemoveAuthorityFromAllUsersInUserType
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Passes the SaveUsersAuthority request to Execute with the name "SaveUsersAuthority", taken
    ''' from this method by reflection. The method name and the Request/Response types must stay in
    ''' step, or Execute gets a name that does not match the message types.
    ''' </summary>
    Public Function SaveUsersAuthority(ByVal request As Messages.AdministrationService.SaveUsersAuthority.Request) As Messages.AdministrationService.SaveUsersAuthority.Response Implements Interfaces.IAdministrationService.SaveUsersAuthority
        Return Execute(Of Messages.AdministrationService.SaveUsersAuthority.Request, Messages.AdministrationService.SaveUsersAuthority.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Begin half of the asynchronous pattern for SaveUsersAuthority. EditorBrowsable Never keeps
    ''' it out of IntelliSense lists.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginSaveUsersAuthority(ByVal request As Messages.AdministrationService.SaveUsersAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveUsersAuthority
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' End half of the hidden pair. Only the synchronous SaveUsersAuthority produces a response
    ''' through Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndSaveUsersAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveUsersAuthority.Response Implements Interfaces.IAdministrationService.EndSaveUsersAuthority
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Differs from SaveUsersAuthority above only in message types. Here Execute gets
    ''' "SaveUsersAuthorities" and the SaveUsersAuthorities Request/Response pair, so the two calls
    ''' stay distinct.
    ''' </summary>
    Public Function SaveUsersAuthorities(ByVal request As Messages.AdministrationService.SaveUsersAuthorities.Request) As Messages.AdministrationService.SaveUsersAuthorities.Response Implements Interfaces.IAdministrationService.SaveUsersAuthorities
        Return Execute(Of Messages.AdministrationService.SaveUsersAuthorities.Request, Messages.AdministrationService.SaveUsersAuthorities.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Hidden asynchronous entry required by IAdministrationService. It does not forward the
    ''' request.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginSaveUsersAuthorities(ByVal request As Messages.AdministrationService.SaveUsersAuthorities.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveUsersAuthorities
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Hidden End member for SaveUsersAuthorities. It has no path to Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndSaveUsersAuthorities(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveUsersAuthorities.Response Implements Interfaces.IAdministrationService.EndSaveUsersAuthorities
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Execute receives the request and the reflected name "SaveUserTypeAuthority". Its
    ''' SaveUserTypeAuthority.Response is returned unchanged.
    ''' </summary>
    Public Function SaveUserTypeAuthority(ByVal request As Messages.AdministrationService.SaveUserTypeAuthority.Request) As Messages.AdministrationService.SaveUserTypeAuthority.Response Implements Interfaces.IAdministrationService.SaveUserTypeAuthority
        Return Execute(Of Messages.AdministrationService.SaveUserTypeAuthority.Request, Messages.AdministrationService.SaveUserTypeAuthority.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Kept out of IntelliSense by EditorBrowsableState.Never. The synchronous
    ''' SaveUserTypeAuthority is the working route to Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginSaveUserTypeAuthority(ByVal request As Messages.AdministrationService.SaveUserTypeAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveUserTypeAuthority
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' End member paired with BeginSaveUserTypeAuthority. Like every Begin/End member in this file,
    ''' it never calls Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndSaveUserTypeAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveUserTypeAuthority.Response Implements Interfaces.IAdministrationService.EndSaveUserTypeAuthority
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Forwards the LoadAllAuthorities request to Execute with the name "LoadAllAuthorities" read
    ''' from this method. The typed response is returned directly.
    ''' </summary>
    Public Function LoadAllAuthorities(ByVal request As Messages.AdministrationService.LoadAllAuthorities.Request) As Messages.AdministrationService.LoadAllAuthorities.Response Implements Interfaces.IAdministrationService.LoadAllAuthorities
        Return Execute(Of Messages.AdministrationService.LoadAllAuthorities.Request, Messages.AdministrationService.LoadAllAuthorities.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Hidden Begin member satisfying the interface. Use LoadAllAuthorities for a call that goes
    ''' through Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAllAuthorities(ByVal request As Messages.AdministrationService.LoadAllAuthorities.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAllAuthorities
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Hidden End member. It does not return a LoadAllAuthorities response from Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAllAuthorities(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAllAuthorities.Response Implements Interfaces.IAdministrationService.EndLoadAllAuthorities
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Execute gets the request and "LoadUsersAuthorities". The spelling of this method name, not
    ''' the Implements target, decides that string.
    ''' </summary>
    Public Function LoadUsersAuthorities(ByVal request As Messages.AdministrationService.LoadUsersAuthorities.Request) As Messages.AdministrationService.LoadUsersAuthorities.Response Implements Interfaces.IAdministrationService.LoadUsersAuthorities
        Return Execute(Of Messages.AdministrationService.LoadUsersAuthorities.Request, Messages.AdministrationService.LoadUsersAuthorities.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Asynchronous Begin member hidden from editors. Only the synchronous LoadUsersAuthorities
    ''' delegates to Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadUsersAuthorities(ByVal request As Messages.AdministrationService.LoadUsersAuthorities.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadUsersAuthorities
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Hidden End counterpart for LoadUsersAuthorities. It does not delegate to Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadUsersAuthorities(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadUsersAuthorities.Response Implements Interfaces.IAdministrationService.EndLoadUsersAuthorities
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Passes the request to Execute under the reflected name "LoadAuthorityCacheForUser". It
    ''' returns the LoadAuthorityCacheForUser.Response that Execute yields.
    ''' </summary>
    Public Function LoadAuthorityCacheForUser(ByVal request As Messages.AdministrationService.LoadAuthorityCacheForUser.Request) As Messages.AdministrationService.LoadAuthorityCacheForUser.Response Implements Interfaces.IAdministrationService.LoadAuthorityCacheForUser
        Return Execute(Of Messages.AdministrationService.LoadAuthorityCacheForUser.Request, Messages.AdministrationService.LoadAuthorityCacheForUser.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Hidden Begin member required by the interface's Begin/End signature pair.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAuthorityCacheForUser(ByVal request As Messages.AdministrationService.LoadAuthorityCacheForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAuthorityCacheForUser
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Hidden End member. A response for this operation comes only through the synchronous method
    ''' above.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAuthorityCacheForUser(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAuthorityCacheForUser.Response Implements Interfaces.IAdministrationService.EndLoadAuthorityCacheForUser
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Forwards to Execute with "LoadUsersAllAuthorities". It is a separate operation name from
    ''' LoadUsersAuthorities, with its own Request/Response types.
    ''' </summary>
    Public Function LoadUsersAllAuthorities(ByVal request As Messages.AdministrationService.LoadUsersAllAuthorities.Request) As Messages.AdministrationService.LoadUsersAllAuthorities.Response Implements Interfaces.IAdministrationService.LoadUsersAllAuthorities
        Return Execute(Of Messages.AdministrationService.LoadUsersAllAuthorities.Request, Messages.AdministrationService.LoadUsersAllAuthorities.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' EditorBrowsable Never hides this Begin member. Use LoadUsersAllAuthorities instead.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadUsersAllAuthorities(ByVal request As Messages.AdministrationService.LoadUsersAllAuthorities.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadUsersAllAuthorities
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Completes the hidden pair for LoadUsersAllAuthorities. It does not call Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadUsersAllAuthorities(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadUsersAllAuthorities.Response Implements Interfaces.IAdministrationService.EndLoadUsersAllAuthorities
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Execute receives the LoadAuthority request and the name "LoadAuthority". The result is cast
    ''' to nothing further and returned as LoadAuthority.Response.
    ''' </summary>
    Public Function LoadAuthority(ByVal request As Messages.AdministrationService.LoadAuthority.Request) As Messages.AdministrationService.LoadAuthority.Response Implements Interfaces.IAdministrationService.LoadAuthority
        Return Execute(Of Messages.AdministrationService.LoadAuthority.Request, Messages.AdministrationService.LoadAuthority.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Hidden asynchronous Begin member. It does not forward the request it receives.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAuthority(ByVal request As Messages.AdministrationService.LoadAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAuthority
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Hidden End member for LoadAuthority. It does not delegate to Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAuthority.Response Implements Interfaces.IAdministrationService.EndLoadAuthority
        Throw New System.NotImplementedException
    End Function


    ''' <summary>
    ''' Hands the request to Execute with the reflected name "LoadAuthorityGroups". It returns the
    ''' LoadAuthorityGroups.Response unchanged.
    ''' </summary>
    Public Function LoadAuthorityGroups(ByVal request As Messages.AdministrationService.LoadAuthorityGroups.Request) As Messages.AdministrationService.LoadAuthorityGroups.Response Implements Interfaces.IAdministrationService.LoadAuthorityGroups
        Return Execute(Of Messages.AdministrationService.LoadAuthorityGroups.Request, Messages.AdministrationService.LoadAuthorityGroups.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Begin member kept for the interface and hidden from IntelliSense.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAuthorityGroups(ByVal request As Messages.AdministrationService.LoadAuthorityGroups.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAuthorityGroups
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' End member of the hidden pair. Only LoadAuthorityGroups above calls Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAuthorityGroups(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAuthorityGroups.Response Implements Interfaces.IAdministrationService.EndLoadAuthorityGroups
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Forwards to Execute as "LoadIndividualAuthorityGroup". It uses its own message pair,
    ''' separate from LoadAuthorityGroups.
    ''' </summary>
    Public Function LoadIndividualAuthorityGroup(ByVal request As Messages.AdministrationService.LoadIndividualAuthorityGroup.Request) As Messages.AdministrationService.LoadIndividualAuthorityGroup.Response Implements Interfaces.IAdministrationService.LoadIndividualAuthorityGroup
        Return Execute(Of Messages.AdministrationService.LoadIndividualAuthorityGroup.Request, Messages.AdministrationService.LoadIndividualAuthorityGroup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Hidden Begin member. Callers wanting a response use the synchronous
    ''' LoadIndividualAuthorityGroup.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadIndividualAuthorityGroup(ByVal request As Messages.AdministrationService.LoadIndividualAuthorityGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadIndividualAuthorityGroup
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Hidden End member. It has no link to Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadIndividualAuthorityGroup(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadIndividualAuthorityGroup.Response Implements Interfaces.IAdministrationService.EndLoadIndividualAuthorityGroup
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Execute receives the request with "LoadAuthoritiesPerGroup", read from this method's name.
    ''' Its typed response is returned.
    ''' </summary>
    Public Function LoadAuthoritiesPerGroup(ByVal request As Messages.AdministrationService.LoadAuthoritiesPerGroup.Request) As Messages.AdministrationService.LoadAuthoritiesPerGroup.Response Implements Interfaces.IAdministrationService.LoadAuthoritiesPerGroup
        Return Execute(Of Messages.AdministrationService.LoadAuthoritiesPerGroup.Request, Messages.AdministrationService.LoadAuthoritiesPerGroup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Asynchronous Begin signature required by IAdministrationService, hidden from editors.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAuthoritiesPerGroup(ByVal request As Messages.AdministrationService.LoadAuthoritiesPerGroup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAuthoritiesPerGroup
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Hidden End member for LoadAuthoritiesPerGroup. It does not call Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAuthoritiesPerGroup(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAuthoritiesPerGroup.Response Implements Interfaces.IAdministrationService.EndLoadAuthoritiesPerGroup
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Template-related operations start here and follow the same pattern. This one sends its
    ''' request to Execute under "AddAuthorityTemplateAuthority".
    ''' </summary>
    Public Function AddAuthorityTemplateAuthority(ByVal request As Messages.AdministrationService.AddAuthorityTemplateAuthority.Request) As Messages.AdministrationService.AddAuthorityTemplateAuthority.Response Implements Interfaces.IAdministrationService.AddAuthorityTemplateAuthority
        Return Execute(Of Messages.AdministrationService.AddAuthorityTemplateAuthority.Request, Messages.AdministrationService.AddAuthorityTemplateAuthority.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Hidden Begin member. The synchronous AddAuthorityTemplateAuthority is the one that forwards
    ''' the request.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginAddAuthorityTemplateAuthority(ByVal request As Messages.AdministrationService.AddAuthorityTemplateAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginAddAuthorityTemplateAuthority
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Hidden End member. It does not produce a response through Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndAddAuthorityTemplateAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.AddAuthorityTemplateAuthority.Response Implements Interfaces.IAdministrationService.EndAddAuthorityTemplateAuthority
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Passes the DeleteAuthorityTemplate request to Execute with the name
    ''' "DeleteAuthorityTemplate". It returns the typed response.
    ''' </summary>
    Public Function DeleteAuthorityTemplate(ByVal request As Messages.AdministrationService.DeleteAuthorityTemplate.Request) As Messages.AdministrationService.DeleteAuthorityTemplate.Response Implements Interfaces.IAdministrationService.DeleteAuthorityTemplate
        Return Execute(Of Messages.AdministrationService.DeleteAuthorityTemplate.Request, Messages.AdministrationService.DeleteAuthorityTemplate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Hidden asynchronous entry satisfying the interface. It does not delegate the request.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginDeleteAuthorityTemplate(ByVal request As Messages.AdministrationService.DeleteAuthorityTemplate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginDeleteAuthorityTemplate
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' End member of the hidden pair for DeleteAuthorityTemplate.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndDeleteAuthorityTemplate(ByVal e As IAsyncResult) As Messages.AdministrationService.DeleteAuthorityTemplate.Response Implements Interfaces.IAdministrationService.EndDeleteAuthorityTemplate
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Forwards to Execute as "LoadAuthorityTemplates". It returns LoadAuthorityTemplates.Response
    ''' exactly as Execute yields it.
    ''' </summary>
    Public Function LoadAuthorityTemplates(ByVal request As Messages.AdministrationService.LoadAuthorityTemplates.Request) As Messages.AdministrationService.LoadAuthorityTemplates.Response Implements Interfaces.IAdministrationService.LoadAuthorityTemplates
        Return Execute(Of Messages.AdministrationService.LoadAuthorityTemplates.Request, Messages.AdministrationService.LoadAuthorityTemplates.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' EditorBrowsable Never keeps this Begin member out of IntelliSense. Use
    ''' LoadAuthorityTemplates.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAuthorityTemplates(ByVal request As Messages.AdministrationService.LoadAuthorityTemplates.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAuthorityTemplates
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Hidden End member. It does not call Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAuthorityTemplates(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAuthorityTemplates.Response Implements Interfaces.IAdministrationService.EndLoadAuthorityTemplates
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Execute gets the request and "LoadAuthorityTemplateAllAuthorities", taken by reflection from
    ''' this method.
    ''' </summary>
    Public Function LoadAuthorityTemplateAllAuthorities(ByVal request As Messages.AdministrationService.LoadAuthorityTemplateAllAuthorities.Request) As Messages.AdministrationService.LoadAuthorityTemplateAllAuthorities.Response Implements Interfaces.IAdministrationService.LoadAuthorityTemplateAllAuthorities
        Return Execute(Of Messages.AdministrationService.LoadAuthorityTemplateAllAuthorities.Request, Messages.AdministrationService.LoadAuthorityTemplateAllAuthorities.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Hidden Begin member required by the interface signature.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAuthorityTemplateAllAuthorities(ByVal request As Messages.AdministrationService.LoadAuthorityTemplateAllAuthorities.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAuthorityTemplateAllAuthorities
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Hidden End member for LoadAuthorityTemplateAllAuthorities. Only the synchronous version
    ''' reaches Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAuthorityTemplateAllAuthorities(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAuthorityTemplateAllAuthorities.Response Implements Interfaces.IAdministrationService.EndLoadAuthorityTemplateAllAuthorities
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Forwards to Execute with "RemoveAuthorityTemplateAuthority". It is the counterpart name to
    ''' AddAuthorityTemplateAuthority, with its own message types.
    ''' </summary>
    Public Function RemoveAuthorityTemplateAuthority(ByVal request As Messages.AdministrationService.RemoveAuthorityTemplateAuthority.Request) As Messages.AdministrationService.RemoveAuthorityTemplateAuthority.Response Implements Interfaces.IAdministrationService.RemoveAuthorityTemplateAuthority
        Return Execute(Of Messages.AdministrationService.RemoveAuthorityTemplateAuthority.Request, Messages.AdministrationService.RemoveAuthorityTemplateAuthority.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Hidden asynchronous Begin member. It does not forward its request argument.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginRemoveAuthorityTemplateAuthority(ByVal request As Messages.AdministrationService.RemoveAuthorityTemplateAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginRemoveAuthorityTemplateAuthority
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Hidden End member of the pair. It does not delegate to Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndRemoveAuthorityTemplateAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.RemoveAuthorityTemplateAuthority.Response Implements Interfaces.IAdministrationService.EndRemoveAuthorityTemplateAuthority
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Passes the request to Execute under "SaveAuthorityTemplate". It returns the
    ''' SaveAuthorityTemplate.Response.
    ''' </summary>
    Public Function SaveAuthorityTemplate(ByVal request As Messages.AdministrationService.SaveAuthorityTemplate.Request) As Messages.AdministrationService.SaveAuthorityTemplate.Response Implements Interfaces.IAdministrationService.SaveAuthorityTemplate
        Return Execute(Of Messages.AdministrationService.SaveAuthorityTemplate.Request, Messages.AdministrationService.SaveAuthorityTemplate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Hidden Begin member kept for IAdministrationService.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginSaveAuthorityTemplate(ByVal request As Messages.AdministrationService.SaveAuthorityTemplate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveAuthorityTemplate
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Hidden End member for SaveAuthorityTemplate. It does not call Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndSaveAuthorityTemplate(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAuthorityTemplate.Response Implements Interfaces.IAdministrationService.EndSaveAuthorityTemplate
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Execute receives the request with "SaveAuthorityTemplateAuthority". This name is distinct
    ''' from SaveAuthorityTemplate only by its suffix, so renaming either method would change which
    ''' string is sent.
    ''' </summary>
    Public Function SaveAuthorityTemplateAuthority(ByVal request As Messages.AdministrationService.SaveAuthorityTemplateAuthority.Request) As Messages.AdministrationService.SaveAuthorityTemplateAuthority.Response Implements Interfaces.IAdministrationService.SaveAuthorityTemplateAuthority
        Return Execute(Of Messages.AdministrationService.SaveAuthorityTemplateAuthority.Request, Messages.AdministrationService.SaveAuthorityTemplateAuthority.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Begin member hidden from IntelliSense. The synchronous SaveAuthorityTemplateAuthority does
    ''' the forwarding.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginSaveAuthorityTemplateAuthority(ByVal request As Messages.AdministrationService.SaveAuthorityTemplateAuthority.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveAuthorityTemplateAuthority
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Hidden End member. It has no path to Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndSaveAuthorityTemplateAuthority(ByVal e As IAsyncResult) As Messages.AdministrationService.SaveAuthorityTemplateAuthority.Response Implements Interfaces.IAdministrationService.EndSaveAuthorityTemplateAuthority
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Forwards to Execute with the reflected name "CheckForValidInstalls". It returns the typed
    ''' response unchanged.
    ''' </summary>
    Public Function CheckForValidInstalls(ByVal request As Messages.AdministrationService.CheckForValidInstalls.Request) As Messages.AdministrationService.CheckForValidInstalls.Response Implements Interfaces.IAdministrationService.CheckForValidInstalls
        Return Execute(Of Messages.AdministrationService.CheckForValidInstalls.Request, Messages.AdministrationService.CheckForValidInstalls.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Hidden asynchronous Begin member required by the interface.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginCheckForValidInstalls(ByVal request As Messages.AdministrationService.CheckForValidInstalls.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginCheckForValidInstalls
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Hidden End member for CheckForValidInstalls. It does not delegate to Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndCheckForValidInstalls(ByVal e As IAsyncResult) As Messages.AdministrationService.CheckForValidInstalls.Response Implements Interfaces.IAdministrationService.EndCheckForValidInstalls
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Bill-method operations follow the same route. Execute gets the request and
    ''' "LoadAvailableBillMethods".
    ''' </summary>
    Public Function LoadAvailableBillMethods(ByVal request As Messages.AdministrationService.LoadAvailableBillMethods.Request) As Messages.AdministrationService.LoadAvailableBillMethods.Response Implements Interfaces.IAdministrationService.LoadAvailableBillMethods
        Return Execute(Of Messages.AdministrationService.LoadAvailableBillMethods.Request, Messages.AdministrationService.LoadAvailableBillMethods.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Hidden Begin member. Use the synchronous LoadAvailableBillMethods for a forwarded call.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadAvailableBillMethods(ByVal request As Messages.AdministrationService.LoadAvailableBillMethods.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadAvailableBillMethods
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Hidden End member of the pair. It does not call Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadAvailableBillMethods(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadAvailableBillMethods.Response Implements Interfaces.IAdministrationService.EndLoadAvailableBillMethods
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Passes the request to Execute as "LoadSingleBillMethodVersion". It returns
    ''' LoadSingleBillMethodVersion.Response.
    ''' </summary>
    Public Function LoadSingleBillMethodVersion(ByVal request As Messages.AdministrationService.LoadSingleBillMethodVersion.Request) As Messages.AdministrationService.LoadSingleBillMethodVersion.Response Implements Interfaces.IAdministrationService.LoadSingleBillMethodVersion
        Return Execute(Of Messages.AdministrationService.LoadSingleBillMethodVersion.Request, Messages.AdministrationService.LoadSingleBillMethodVersion.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Hidden asynchronous Begin member kept for the interface.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadSingleBillMethodVersion(ByVal request As Messages.AdministrationService.LoadSingleBillMethodVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginLoadSingleBillMethodVersion
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Hidden End member for LoadSingleBillMethodVersion. It has no link to Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadSingleBillMethodVersion(ByVal e As IAsyncResult) As Messages.AdministrationService.LoadSingleBillMethodVersion.Response Implements Interfaces.IAdministrationService.EndLoadSingleBillMethodVersion
        Throw New System.NotImplementedException
    End Function

    ''' <summary>
    ''' Last forwarded operation in this region. Execute receives the request with
    ''' "SaveBillingPayPlan" and its response is returned.
    ''' </summary>
    Public Function SaveBillingPayPlan(ByVal request As Messages.AdministrationService.SaveBillingPayPlan.Request) As Messages.AdministrationService.SaveBillingPayPlan.Response Implements Interfaces.IAdministrationService.SaveBillingPayPlan
        Return Execute(Of Messages.AdministrationService.SaveBillingPayPlan.Request, Messages.AdministrationService.SaveBillingPayPlan.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Hidden Begin member for SaveBillingPayPlan. Only the synchronous method above delegates to
    ''' Execute.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginSaveBillingPayPlan(ByVal request As Messages.AdministrationService.SaveBillingPayPlan.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IAdministrationService.BeginSaveBillingPayPlan
        Throw New System.NotImplementedException
    End Function

#End Region

End Class
End Namespace
