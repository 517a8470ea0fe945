' Client-side proxy for the composer external update service contract, built on
' ConfigurableProxyBase so that an endpoint can either be passed in or left to the base class.
' CreateBusinessObjectChannel is the override through which a channel factory is turned into a
' typed channel for this contract. Each message-based operation hands its request object and its
' own method name to the inherited generic Execute, whose second type argument fixes the response
' type returned. Only CheckForUpdates, CheckForNewSystem, SyncDiamondToComposer, LoadDeployment,
' LogDeployment and PublishScheduledDeployments route through Execute. The DataSet-returning
' members and the Begin/End pairs exist to satisfy the interface's signatures.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel

Imports Diamond.Common.Objects.WCF
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.ComposerUpdateService

Namespace Global.Diamond.Common.Services.Proxies.ConfigurableProxy


    ''' <summary>
    ''' Implements IComposerExternalUpdateService so callers can depend on the contract interface
    ''' and receive this proxy in place of a direct channel. Transport and channel handling stay in
    ''' ConfigurableProxyBase, and this class only supplies the contract-specific channel creation
    ''' and the per-operation forwarding.
    ''' </summary>
    Public Class ConfigurableComposerExternalUpdateServiceProxy
        Inherits ConfigurableProxyBase
        Implements IComposerExternalUpdateService

#Region "Constructors"

        ''' <summary>
        ''' Initializes a new instance of the <see cref="ConfigurableComposerExternalUpdateServiceProxy" /> class.
        ''' </summary>
        Public Sub New()
            ' No endpoint is assigned here, so whatever endpoint state the base constructor
            ' establishes is what later calls use.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the <see cref="ConfigurableComposerExternalUpdateServiceProxy" /> class.
        ''' </summary>
        ''' <param name="endpoint">The endpoint.</param>
        Public Sub New(ByVal endpoint As WCFClientEndpoint)
            ' In Visual Basic a constructor without an explicit MyBase.New call still runs the
            ' parameterless base constructor first. The caller's endpoint is therefore assigned
            ' after base initialisation and takes precedence over any default the base may have
            ' set.
            Me.Endpoint = endpoint
        End Sub

#End Region

#Region "Private Properties and Methods"


        ''' <summary>
        ''' Creates the business object channel.
        ''' </summary>
        ''' <param name="factory">The channel factory.</param>
        Protected Overrides Function CreateBusinessObjectChannel(ByVal factory As ChannelFactory) As Object
            ' The cast requires the factory to be a ChannelFactory built for
            ' IComposerExternalUpdateService. A factory for any other contract makes CType throw
            ' InvalidCastException rather than yield a mismatched channel. The returned channel is
            ' typed as Object so it fits the base class's contract-neutral signature.
            Return CType(factory, ChannelFactory(Of IComposerExternalUpdateService)).CreateChannel()
        End Function

#End Region

#Region "Public Proxy Methods"

        ''' <summary>
        ''' Synchronous entry point for the update check, and the pattern every message-based member
        ''' below follows.
        ''' </summary>
        Public Function CheckForUpdates(request As CheckForUpdates.Request) As CheckForUpdates.Response Implements IComposerExternalUpdateService.CheckForUpdates
            ' GetCurrentMethod.Name yields the string CheckForUpdates here, so Execute receives
            ' the operation name without a hard-coded literal. Renaming this method changes the
            ' string passed, so the method name and the service operation name must stay in step.
            Return Execute(Of CheckForUpdates.Request, CheckForUpdates.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' EditorBrowsableState.Never hides this member from IntelliSense. The Begin/End pair
        ''' matches the asynchronous pattern declared on the interface, but callers are steered to
        ''' the synchronous method above.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function BeginCheckForUpdates(request As CheckForUpdates.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginCheckForUpdates
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function EndCheckForUpdates(e As IAsyncResult) As CheckForUpdates.Response Implements IComposerExternalUpdateService.EndCheckForUpdates
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Same forwarding as CheckForUpdates, and the reflected name passed on is
        ''' CheckForNewSystem.
        ''' </summary>
        Public Function CheckForNewSystem(request As CheckForNewSystem.Request) As CheckForNewSystem.Response Implements IComposerExternalUpdateService.CheckForNewSystem
            Return Execute(Of CheckForNewSystem.Request, CheckForNewSystem.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' Hidden asynchronous pair, present only because the interface declares it.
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
        ''' Forwards the sync request unchanged. Any validation or transformation of the request
        ''' happens outside this proxy.
        ''' </summary>
        Public Function SyncDiamondToComposer(request As SyncDiamondToComposer.Request) As SyncDiamondToComposer.Response Implements IComposerExternalUpdateService.SyncDiamondToComposer
            Return Execute(Of SyncDiamondToComposer.Request, SyncDiamondToComposer.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        ''' <summary>
        ''' Hidden Begin/End pair for SyncDiamondToComposer, kept to satisfy the interface.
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
        ''' Forwards a deployment load request, and the name reaching Execute is LoadDeployment.
        ''' </summary>
        Public Function LoadDeployment(request As LoadDeployment.Request) As LoadDeployment.Response Implements IComposerExternalUpdateService.LoadDeployment
            Return Execute(Of LoadDeployment.Request, LoadDeployment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function BeginLoadDeployment(request As LoadDeployment.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginLoadDeployment
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function EndLoadDeployment(e As IAsyncResult) As LoadDeployment.Response Implements IComposerExternalUpdateService.EndLoadDeployment
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards a deployment log request in the same way. The reflected name LogDeployment is
        ''' what distinguishes it from LoadDeployment in the call to Execute.
        ''' </summary>
        Public Function LogDeployment(request As LogDeployment.Request) As LogDeployment.Response Implements IComposerExternalUpdateService.LogDeployment
            Return Execute(Of LogDeployment.Request, LogDeployment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function BeginLogDeployment(request As LogDeployment.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginLogDeployment
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function EndLogDeployment(e As IAsyncResult) As LogDeployment.Response Implements IComposerExternalUpdateService.EndLogDeployment
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Unlike the message-based members, this and the following DataSet methods take loose
        ''' arguments, such as version strings, a customer id, a build type and flags. None of them
        ''' passes through Execute.
        ''' </summary>
        Public Function LoadTableItemsByBuildType(majorVersion As String, minorVersion As String, impVersion As String, customerId As Integer, buildTypeId As Integer, patchesOnly As Boolean, baseOnly As Boolean, isTargetVersion As Boolean, selectedDeployments As Data.DataTable) As Data.DataSet Implements IComposerExternalUpdateService.LoadTableItemsByBuildType
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The Secure variant has the same parameters plus a diamondTrustedSecurityToken string
        ''' appended last, and the same pairing recurs for the other DataSet methods.
        ''' </summary>
        Public Function LoadTableItemsByBuildTypeSecure(majorVersion As String, minorVersion As String, impVersion As String, customerId As Integer, buildTypeId As Integer, patchesOnly As Boolean, baseOnly As Boolean, isTargetVersion As Boolean, selectedDeployments As Data.DataTable, diamondTrustedSecurityToken As String) As Data.DataSet Implements IComposerExternalUpdateService.LoadTableItemsByBuildTypeSecure
            Throw New NotImplementedException()
        End Function

        Public Function LoadAllWebChangesForBuildProcess(majorVersion As String, minorVersion As String, impVersion As String, customerId As Integer, buildtypeId As Integer) As Data.DataSet Implements IComposerExternalUpdateService.LoadAllWebChangesForBuildProcess
            Throw New NotImplementedException()
        End Function

        Public Function LoadAllWebChangesForBuildProcessSecure(majorVersion As String, minorVersion As String, impVersion As String, customerId As Integer, buildtypeId As Integer, diamondTrustedSecurityToken As String) As Data.DataSet Implements IComposerExternalUpdateService.LoadAllWebChangesForBuildProcessSecure
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The version parts are Integers here, whereas the build-type methods above take them as
        ''' Strings. Callers must convert accordingly.
        ''' </summary>
        Public Function LoadComponentsToBuild(majorVersion As Integer, minorVersion As Integer, impVersion As Integer, customerId As Integer) As Data.DataSet Implements IComposerExternalUpdateService.LoadComponentsToBuild
            Throw New NotImplementedException()
        End Function

        Public Function LoadComponentsToBuildSecure(majorVersion As Integer, minorVersion As Integer, impVersion As Integer, customerId As Integer, diamondTrustedSecurityToken As String) As Data.DataSet Implements IComposerExternalUpdateService.LoadComponentsToBuildSecure
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' customerId is a String in this method and its Secure and asynchronous counterparts, but
        ''' an Integer in the methods above.
        ''' </summary>
        Public Function LoadItemsByBuildType(majorVersion As String, minorVersion As String, impVersion As String, customerId As String, buildTypeId As Integer, patchesOnly As Boolean, isTargetVersion As Boolean) As Data.DataSet Implements IComposerExternalUpdateService.LoadItemsByBuildType
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' The Begin signature appends the standard AsyncCallback and state object after the same
        ''' seven data parameters as the synchronous method.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function BeginLoadItemsByBuildType(majorVersion As String, minorVersion As String, impVersion As String, customerId As String, buildTypeId As Integer, patchesOnly As Boolean, isTargetVersion As Boolean, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginLoadItemsByBuildType
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function EndLoadItemsByBuildType(e As IAsyncResult) As Data.DataSet Implements IComposerExternalUpdateService.EndLoadItemsByBuildType
            Throw New NotImplementedException()
        End Function

        Public Function LoadItemsByBuildTypeSecure(majorVersion As String, minorVersion As String, impVersion As String, customerId As String, buildTypeId As Integer, patchesOnly As Boolean, isTargetVersion As Boolean, diamondTrustedSecurityToken As String) As Data.DataSet Implements IComposerExternalUpdateService.LoadItemsByBuildTypeSecure
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' The token precedes the callback and state parameters, following the asynchronous
        ''' pattern's rule that those two come last.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function BeginLoadItemsByBuildTypeSecure(majorVersion As String, minorVersion As String, impVersion As String, customerId As String, buildTypeId As Integer, patchesOnly As Boolean, isTargetVersion As Boolean, diamondTrustedSecurityToken As String, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginLoadItemsByBuildTypeSecure
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Function EndLoadItemsByBuildTypeSecure(e As IAsyncResult) As Data.DataSet Implements IComposerExternalUpdateService.EndLoadItemsByBuildTypeSecure
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The interface method takes no arguments, so there is no request object to forward.
        ''' </summary>
        Public Function PublishScheduledDeployments() As PublishScheduledDeployments.Response Implements IComposerExternalUpdateService.PublishScheduledDeployments
            ' Nothing is passed as the request. The Request type argument only completes Execute's
            ' generic signature, while the reflected name PublishScheduledDeployments identifies
            ' the operation.
            Return Execute(Of PublishScheduledDeployments.Request, PublishScheduledDeployments.Response)(Nothing, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

    End Class

End Namespace
