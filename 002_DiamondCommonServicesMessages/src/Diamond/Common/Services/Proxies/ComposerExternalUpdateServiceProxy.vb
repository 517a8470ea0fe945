Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.ComposerUpdateService

Namespace Global.Diamond.Common.Services.Proxies

    Partial Public Class ComposerExternalUpdateServiceProxy
        Inherits ProxyBase
        Implements IComposerExternalUpdateService

#Region "Private Methods"

        ''' <summary>
        ''' Gets the business object.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
            ' Every call uses the same three string literals and the same empty Type array, and
            ' only methodName changes. All operations of this proxy are therefore looked up under
            ' one fixed set of names.
            Return GetBusinessObjectInternal(Of IComposerExternalUpdateService)("ComposerExternalUpdateService", "Diamond", "Diamond.ComposerExternalUpdateService", methodName, New Type() {})
        End Function

#End Region

#Region "Public Methods"

        ''' <summary>
        ''' Uses the standard connection: the target comes from GetBusinessObject, not from an
        ''' endpoint given by the caller.
        ''' </summary>
        Public Function CheckForUpdates(request As CheckForUpdates.Request) As CheckForUpdates.Response Implements IComposerExternalUpdateService.CheckForUpdates
            ' GetCurrentMethod.Name gives "CheckForUpdates", and Execute receives that string as
            ' methodName. Renaming the method changes what is passed, even if Implements still
            ' binds it to the interface.
            Return Execute(Of CheckForUpdates.Request, CheckForUpdates.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' EditorBrowsable Never hides this member from IntelliSense in other assemblies. It stays
        ''' callable and is required by the interface's Begin/End pair.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function BeginCheckForUpdates(request As CheckForUpdates.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginCheckForUpdates
            ' Raises NotImplementedException on every call, before callback or the state object is
            ' touched. The callback therefore never runs and no IAsyncResult is returned, so
            ' through this proxy CheckForUpdates can only be reached by the synchronous method
            ' above.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' The matching End member also throws at once. No Begin call here returns an IAsyncResult,
        ''' so no real one can ever be passed to it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function EndCheckForUpdates(e As IAsyncResult) As CheckForUpdates.Response Implements IComposerExternalUpdateService.EndCheckForUpdates
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Takes the same route as CheckForUpdates: the request goes to Execute unchanged. The two
        ''' type arguments fix what Execute hands back, so they must match the Request and Response
        ''' types the interface declares for CheckForNewSystem.
        ''' </summary>
        Public Function CheckForNewSystem(request As CheckForNewSystem.Request) As CheckForNewSystem.Response Implements IComposerExternalUpdateService.CheckForNewSystem
            ' Passes "CheckForNewSystem" as the name, so this method's name must stay as it is.
            Return Execute(Of CheckForNewSystem.Request, CheckForNewSystem.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' As with the CheckForUpdates pair, these Begin/End members exist because the interface
        ''' declares them. Both throw NotImplementedException, so an asynchronous caller gets the
        ''' exception straight from the Begin call and never through the callback.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function BeginCheckForNewSystem(request As CheckForNewSystem.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginCheckForNewSystem
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function EndCheckForNewSystem(e As IAsyncResult) As CheckForNewSystem.Response Implements IComposerExternalUpdateService.EndCheckForNewSystem
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The request is passed on as it is: nothing in this method inspects it or checks it for
        ''' Nothing before handing it to Execute.
        ''' </summary>
        Public Function SyncDiamondToComposer(request As SyncDiamondToComposer.Request) As SyncDiamondToComposer.Response Implements IComposerExternalUpdateService.SyncDiamondToComposer
            ' Passes "SyncDiamondToComposer" as the name, following the same rule as
            ' CheckForUpdates.
            Return Execute(Of SyncDiamondToComposer.Request, SyncDiamondToComposer.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' Throws like the other Begin members, so SyncDiamondToComposer has only its synchronous
        ''' form through this proxy.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function BeginSyncDiamondToComposer(request As SyncDiamondToComposer.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginSyncDiamondToComposer
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function EndSyncDiamondToComposer(e As IAsyncResult) As SyncDiamondToComposer.Response Implements IComposerExternalUpdateService.EndSyncDiamondToComposer
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards through Execute like the other request/response operations. The Response
        ''' returned is whatever Execute yields for this name, and this proxy does nothing further
        ''' with it.
        ''' </summary>
        Public Function LoadDeployment(request As LoadDeployment.Request) As LoadDeployment.Response Implements IComposerExternalUpdateService.LoadDeployment
            ' Passes "LoadDeployment" as the name, following the same rule as CheckForUpdates.
            Return Execute(Of LoadDeployment.Request, LoadDeployment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' Raises NotImplementedException for any arguments, and so does the End member that
        ''' follows.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function BeginLoadDeployment(request As LoadDeployment.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginLoadDeployment
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function EndLoadDeployment(e As IAsyncResult) As LoadDeployment.Response Implements IComposerExternalUpdateService.EndLoadDeployment
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Same forwarding pattern as LoadDeployment, with the generic arguments set to the
        ''' LogDeployment message types.
        ''' </summary>
        Public Function LogDeployment(request As LogDeployment.Request) As LogDeployment.Response Implements IComposerExternalUpdateService.LogDeployment
            ' Passes "LogDeployment" as the name, following the same rule as CheckForUpdates.
            Return Execute(Of LogDeployment.Request, LogDeployment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' Neither member of this Begin/End pair forwards anything; both raise
        ''' NotImplementedException.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function BeginLogDeployment(request As LogDeployment.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginLogDeployment
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function EndLogDeployment(e As IAsyncResult) As LogDeployment.Response Implements IComposerExternalUpdateService.EndLogDeployment
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Unlike the request/response operations above, this takes loose parameters, returns a
        ''' DataSet and does not go through Execute. Every call raises NotImplementedException, so
        ''' none of the version strings, ids, flags or the selectedDeployments table reach a service
        ''' through this proxy.
        ''' </summary>
        Public Function LoadTableItemsByBuildType(majorVersion As String, minorVersion As String, impVersion As String, customerId As Integer, buildTypeId As Integer, patchesOnly As Boolean, baseOnly As Boolean, isTargetVersion As Boolean, selectedDeployments As Data.DataTable) As Data.DataSet Implements IComposerExternalUpdateService.LoadTableItemsByBuildType
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Differs from LoadTableItemsByBuildType only by the trailing diamondTrustedSecurityToken.
        ''' It too raises NotImplementedException on every call, so supplying a token changes
        ''' nothing when calling through this proxy.
        ''' </summary>
        Public Function LoadTableItemsByBuildTypeSecure(majorVersion As String, minorVersion As String, impVersion As String, customerId As Integer, buildTypeId As Integer, patchesOnly As Boolean, baseOnly As Boolean, isTargetVersion As Boolean, selectedDeployments As Data.DataTable, diamondTrustedSecurityToken As String) As Data.DataSet Implements IComposerExternalUpdateService.LoadTableItemsByBuildTypeSecure
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Takes the version parts as strings, like LoadTableItemsByBuildType, but has no flags or
        ''' deployment table. It raises NotImplementedException on every call.
        ''' </summary>
        Public Function LoadAllWebChangesForBuildProcess(majorVersion As String, minorVersion As String, impVersion As String, customerId As Integer, buildtypeId As Integer) As Data.DataSet Implements IComposerExternalUpdateService.LoadAllWebChangesForBuildProcess
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The token-taking counterpart of LoadAllWebChangesForBuildProcess. It throws in the same
        ''' way, whatever token is given.
        ''' </summary>
        Public Function LoadAllWebChangesForBuildProcessSecure(majorVersion As String, minorVersion As String, impVersion As String, customerId As Integer, buildtypeId As Integer, diamondTrustedSecurityToken As String) As Data.DataSet Implements IComposerExternalUpdateService.LoadAllWebChangesForBuildProcessSecure
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The version parts are Integer here, while the other DataSet loaders in this class take
        ''' String. Any call raises NotImplementedException.
        ''' </summary>
        Public Function LoadComponentsToBuild(majorVersion As Integer, minorVersion As Integer, impVersion As Integer, customerId As Integer) As Data.DataSet Implements IComposerExternalUpdateService.LoadComponentsToBuild
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Same parameters as LoadComponentsToBuild plus the token, and the same
        ''' NotImplementedException on every call.
        ''' </summary>
        Public Function LoadComponentsToBuildSecure(majorVersion As Integer, minorVersion As Integer, impVersion As Integer, customerId As Integer, diamondTrustedSecurityToken As String) As Data.DataSet Implements IComposerExternalUpdateService.LoadComponentsToBuildSecure
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' customerId is a String here, while the table and component loaders take an Integer.
        ''' Calls raise NotImplementedException regardless of the arguments.
        ''' </summary>
        Public Function LoadItemsByBuildType(majorVersion As String, minorVersion As String, impVersion As String, customerId As String, buildTypeId As Integer, patchesOnly As Boolean, isTargetVersion As Boolean) As Data.DataSet Implements IComposerExternalUpdateService.LoadItemsByBuildType
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' The Begin form repeats all seven parameters and appends callback and a state object. It
        ''' throws just like the synchronous form, so the callback never runs.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function BeginLoadItemsByBuildType(majorVersion As String, minorVersion As String, impVersion As String, customerId As String, buildTypeId As Integer, patchesOnly As Boolean, isTargetVersion As Boolean, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginLoadItemsByBuildType
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' Would receive the IAsyncResult from BeginLoadItemsByBuildType, but that member never
        ''' returns one, and this one throws as well.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function EndLoadItemsByBuildType(e As IAsyncResult) As Data.DataSet Implements IComposerExternalUpdateService.EndLoadItemsByBuildType
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Same parameters as LoadItemsByBuildType plus diamondTrustedSecurityToken. It raises
        ''' NotImplementedException before any argument is used.
        ''' </summary>
        Public Function LoadItemsByBuildTypeSecure(majorVersion As String, minorVersion As String, impVersion As String, customerId As String, buildTypeId As Integer, patchesOnly As Boolean, isTargetVersion As Boolean, diamondTrustedSecurityToken As String) As Data.DataSet Implements IComposerExternalUpdateService.LoadItemsByBuildTypeSecure
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' The asynchronous Secure form puts the token before callback and the state object,
        ''' keeping the interface's order. It throws like the rest.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function BeginLoadItemsByBuildTypeSecure(majorVersion As String, minorVersion As String, impVersion As String, customerId As String, buildTypeId As Integer, patchesOnly As Boolean, isTargetVersion As Boolean, diamondTrustedSecurityToken As String, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginLoadItemsByBuildTypeSecure
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' Throws NotImplementedException, which completes this set of operations that never reach
        ''' Execute.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function EndLoadItemsByBuildTypeSecure(e As IAsyncResult) As Data.DataSet Implements IComposerExternalUpdateService.EndLoadItemsByBuildTypeSecure
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Takes no arguments, unlike the other forwarding operations.
        ''' </summary>
        Public Function PublishScheduledDeployments() As PublishScheduledDeployments.Response Implements IComposerExternalUpdateService.PublishScheduledDeployments
            ' Nothing stands in as the request because the caller supplies no input. The Request
            ' type argument only fills in Execute's generic signature.
            Return Execute(Of PublishScheduledDeployments.Request, PublishScheduledDeployments.Response)(Nothing, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

    End Class

End Namespace
