' Client proxy for the web-site contract: policy tab progress, browser info, user login and logout
' records, and web artifact lookups. Each synchronous method passes its request and its name to
' the inherited Execute. Execute gets a business object from GetBusinessObject, copies the shared
' security tokens onto the request and calls the like-named method by reflection. If no method of
' that name is found, it returns Nothing. The Begin/End members only fill the contract's
' asynchronous signatures and throw when called.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.WebSiteService

Namespace Global.Diamond.Common.Services.Proxies
    Public Class WebSiteServiceProxy
        Inherits ProxyBase
        Implements IWebSiteService

#Region " Constructors "

#End Region

#Region " Business Object "

        Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
            ' Execute calls this once per request. With WCF on, each call gets its own channel
            ' from the factory cached under "WebSiteService". With WCF off, each call gets a new
            ' Diamond.Services.WebSiteService loaded from the Diamond.Services assembly.
            Return MyBase.GetBusinessObjectInternal(Of IWebSiteService)("WebSiteService", "Diamond.Services", "Diamond.Services.WebSiteService", methodName)
        End Function

#End Region

#Region " Policy Summary "

#Region " UpdatePolicyTabProgress "
        Public Function UpdatePolicyTabProgress(ByVal request As UpdatePolicyTabProgress.Request) As UpdatePolicyTabProgress.Response Implements IWebSiteService.UpdatePolicyTabProgress
            ' The name passed here must match the business object's method, because Execute finds
            ' it with GetMethod. With WCF, the channel is also created on the service address
            ' followed by "?-Method=UpdatePolicyTabProgress" when no request hash is added.
            Return Me.Execute(Of UpdatePolicyTabProgress.Request, UpdatePolicyTabProgress.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden from IntelliSense. Callers use the synchronous UpdatePolicyTabProgress, which is
        ''' the path that goes through Execute and fills in the security tokens.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginUpdatePolicyTabProgress(ByVal request As UpdatePolicyTabProgress.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IWebSiteService.BeginUpdatePolicyTabProgress
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndUpdatePolicyTabProgress(ByVal e As System.IAsyncResult) As UpdatePolicyTabProgress.Response Implements IWebSiteService.EndUpdatePolicyTabProgress
            Throw New NotImplementedException()
        End Function

#End Region

#Region " GetPolicyTabProgress "
        Public Function GetPolicyTabProgress(ByVal request As GetPolicyTabProgress.Request) As GetPolicyTabProgress.Response Implements IWebSiteService.GetPolicyTabProgress
            ' Uses the same pipeline as UpdatePolicyTabProgress. When the exception policy does
            ' not ask Execute to rethrow, the failure is swallowed, so this can return Nothing.
            Return Me.Execute(Of GetPolicyTabProgress.Request, GetPolicyTabProgress.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetPolicyTabProgress(ByVal request As GetPolicyTabProgress.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IWebSiteService.BeginGetPolicyTabProgress
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetPolicyTabProgress(ByVal e As System.IAsyncResult) As GetPolicyTabProgress.Response Implements IWebSiteService.EndGetPolicyTabProgress
            Throw New NotImplementedException()
        End Function

#End Region

#End Region

#Region " SaveBrowserInfo "
        Public Function SaveBrowserInfo(ByVal request As SaveBrowserInfo.Request) As SaveBrowserInfo.Response Implements IWebSiteService.SaveBrowserInfo
            ' A security token set on the request becomes the shared token for later calls and
            ' regenerates the shared trusted token. The request's own trusted token is replaced by
            ' the shared one before the call.
            Return Me.Execute(Of SaveBrowserInfo.Request, SaveBrowserInfo.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveBrowserInfo(ByVal request As SaveBrowserInfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IWebSiteService.BeginSaveBrowserInfo
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveBrowserInfo(ByVal e As System.IAsyncResult) As SaveBrowserInfo.Response Implements IWebSiteService.EndSaveBrowserInfo
            Throw New NotImplementedException()
        End Function
#End Region

#Region " SaveUserLogin "
        Public Function SaveUserLogin(request As SaveUserLogin.Request) As SaveUserLogin.Response Implements IWebSiteService.SaveUserLogin
            Return Me.Execute(Of SaveUserLogin.Request, SaveUserLogin.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Unlike the pairs above, this Begin/End pair has no EditorBrowsable attribute, so it
        ''' appears in IntelliSense, though it also throws.
        ''' </summary>
        Public Function BeginSaveUserLogin(request As SaveUserLogin.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWebSiteService.BeginSaveUserLogin
            Throw New NotImplementedException()
        End Function

        Public Function EndSaveUserLogin(e As IAsyncResult) As SaveUserLogin.Response Implements IWebSiteService.EndSaveUserLogin
            Throw New NotImplementedException()
        End Function
#End Region

#Region " SaveUserLogout "
        Public Function SaveUserLogout(request As SaveUserLogout.Request) As SaveUserLogout.Response Implements IWebSiteService.SaveUserLogout
            Return Me.Execute(Of SaveUserLogout.Request, SaveUserLogout.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function BeginSaveUserLogout(request As SaveUserLogout.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IWebSiteService.BeginSaveUserLogout
            Throw New NotImplementedException()
        End Function

        Public Function EndSaveUserLogout(e As IAsyncResult) As SaveUserLogout.Response Implements IWebSiteService.EndSaveUserLogout
            Throw New NotImplementedException()
        End Function
#End Region

        Public Function GetWebArtifactItem(request As GetWebArtifactItem.Request) As GetWebArtifactItem.Response Implements IWebSiteService.GetWebArtifactItem
            ' No name is passed here, so CallerMemberName fills methodName with
            ' "GetWebArtifactItem", the same value GetCurrentMethod.Name gives in the other
            ' methods.
            Return Me.Execute(Of GetWebArtifactItem.Request, GetWebArtifactItem.Response)(request)
        End Function

        Public Function GetWebArtifactItemTypes(request As GetWebArtifactItemTypes.Request) As GetWebArtifactItemTypes.Response Implements IWebSiteService.GetWebArtifactItemTypes
            ' Gets "GetWebArtifactItemTypes" the same way through CallerMemberName. Neither this
            ' method nor GetWebArtifactItem has a Begin/End pair.
            Return Me.Execute(Of GetWebArtifactItemTypes.Request, GetWebArtifactItemTypes.Response)(request)
        End Function

    End Class
End Namespace
