' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): the deployment log of the external update service.
Imports System.Data
Imports System.ServiceModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.ComposerUpdateService

Public Class ComposerExternalUpdateService
    Implements IComposerExternalUpdateService, IComposerExternalUpdateServiceHost

    Private Shared ReadOnly m_Log As New List(Of String)

    ''' <summary>Logs the deployment of a customer's machine; a deployment without an id is refused.</summary>
    Public Function LogDeployment(ByVal request As LogDeployment.Request) As LogDeployment.Response Implements IComposerExternalUpdateService.LogDeployment, IComposerExternalUpdateServiceHost.LogDeployment
        Dim response As New LogDeployment.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response
        With request.RequestData
            If .DeploymentId <= 0 Then
                response.DiamondValidation.AddError("A deployment id is required.")
            Else
                SyncLock m_Log
                    m_Log.Add(String.Join("|", .CustomerId, .MachineName, .DeploymentId, .DeploymentNum, .PatchNumber, .VersionDescription))
                End SyncLock
                response.ResponseData.Success = True
            End If
        End With
        Return response
    End Function

    ' The contract's other members: this stand-in does not answer them.
    Private Function CheckForUpdates(ByVal request As CheckForUpdates.Request) As CheckForUpdates.Response Implements IComposerExternalUpdateService.CheckForUpdates
        Throw New NotImplementedException()
    End Function
    Private Function BeginCheckForUpdates(ByVal request As CheckForUpdates.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginCheckForUpdates
        Throw New NotImplementedException()
    End Function
    Private Function EndCheckForUpdates(ByVal e As IAsyncResult) As CheckForUpdates.Response Implements IComposerExternalUpdateService.EndCheckForUpdates
        Throw New NotImplementedException()
    End Function
    Private Function CheckForNewSystem(ByVal request As CheckForNewSystem.Request) As CheckForNewSystem.Response Implements IComposerExternalUpdateService.CheckForNewSystem
        Throw New NotImplementedException()
    End Function
    Private Function BeginCheckForNewSystem(ByVal request As CheckForNewSystem.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginCheckForNewSystem
        Throw New NotImplementedException()
    End Function
    Private Function EndCheckForNewSystem(ByVal e As IAsyncResult) As CheckForNewSystem.Response Implements IComposerExternalUpdateService.EndCheckForNewSystem
        Throw New NotImplementedException()
    End Function
    Private Function SyncDiamondToComposer(ByVal request As SyncDiamondToComposer.Request) As SyncDiamondToComposer.Response Implements IComposerExternalUpdateService.SyncDiamondToComposer
        Throw New NotImplementedException()
    End Function
    Private Function BeginSyncDiamondToComposer(ByVal request As SyncDiamondToComposer.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginSyncDiamondToComposer
        Throw New NotImplementedException()
    End Function
    Private Function EndSyncDiamondToComposer(ByVal e As IAsyncResult) As SyncDiamondToComposer.Response Implements IComposerExternalUpdateService.EndSyncDiamondToComposer
        Throw New NotImplementedException()
    End Function
    Private Function LoadDeployment(ByVal request As LoadDeployment.Request) As LoadDeployment.Response Implements IComposerExternalUpdateService.LoadDeployment
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadDeployment(ByVal request As LoadDeployment.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginLoadDeployment
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadDeployment(ByVal e As IAsyncResult) As LoadDeployment.Response Implements IComposerExternalUpdateService.EndLoadDeployment
        Throw New NotImplementedException()
    End Function
    Private Function BeginLogDeployment(ByVal request As LogDeployment.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginLogDeployment
        Throw New NotImplementedException()
    End Function
    Private Function EndLogDeployment(ByVal e As IAsyncResult) As LogDeployment.Response Implements IComposerExternalUpdateService.EndLogDeployment
        Throw New NotImplementedException()
    End Function
    Private Function LoadItemsByBuildType(ByVal majorVersion As String, ByVal minorVersion As String, ByVal impVersion As String, ByVal customerId As String, ByVal buildType As Integer, ByVal patchesOnly As Boolean, ByVal isTargetVersion As Boolean) As DataSet Implements IComposerExternalUpdateService.LoadItemsByBuildType
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadItemsByBuildType(ByVal majorVersion As String, ByVal minorVersion As String, ByVal impVersion As String, ByVal customerId As String, ByVal buildType As Integer, ByVal patchesOnly As Boolean, ByVal isTargetVersion As Boolean, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginLoadItemsByBuildType
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadItemsByBuildType(ByVal e As IAsyncResult) As DataSet Implements IComposerExternalUpdateService.EndLoadItemsByBuildType
        Throw New NotImplementedException()
    End Function
    Private Function LoadItemsByBuildTypeSecure(ByVal majorVersion As String, ByVal minorVersion As String, ByVal impVersion As String, ByVal customerId As String, ByVal buildType As Integer, ByVal patchesOnly As Boolean, ByVal isTargetVersion As Boolean, ByVal diamondTrustedSecurityToken As String) As DataSet Implements IComposerExternalUpdateService.LoadItemsByBuildTypeSecure
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadItemsByBuildTypeSecure(ByVal majorVersion As String, ByVal minorVersion As String, ByVal impVersion As String, ByVal customerId As String, ByVal buildType As Integer, ByVal patchesOnly As Boolean, ByVal isTargetVersion As Boolean, ByVal diamondTrustedSecurityToken As String, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IComposerExternalUpdateService.BeginLoadItemsByBuildTypeSecure
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadItemsByBuildTypeSecure(ByVal e As IAsyncResult) As DataSet Implements IComposerExternalUpdateService.EndLoadItemsByBuildTypeSecure
        Throw New NotImplementedException()
    End Function
    Private Function LoadTableItemsByBuildType(ByVal majorVersion As String, ByVal minorVersion As String, ByVal impVersion As String, ByVal customerId As Integer, ByVal buildtypeId As Integer, patchesOnly As Boolean, baseOnly As Boolean, ByVal isTargetVersion As Boolean, ByVal selectedDeployments As DataTable) As DataSet Implements IComposerExternalUpdateService.LoadTableItemsByBuildType
        Throw New NotImplementedException()
    End Function
    Private Function LoadTableItemsByBuildTypeSecure(ByVal majorVersion As String, ByVal minorVersion As String, ByVal impVersion As String, ByVal customerId As Integer, ByVal buildtypeId As Integer, patchesOnly As Boolean, baseOnly As Boolean, ByVal isTargetVersion As Boolean, ByVal selectedDeployments As DataTable, diamondTrustedSecurityToken As String) As DataSet Implements IComposerExternalUpdateService.LoadTableItemsByBuildTypeSecure
        Throw New NotImplementedException()
    End Function
    Private Function LoadAllWebChangesForBuildProcess(ByVal majorVersion As String, ByVal minorVersion As String, ByVal impVersion As String, ByVal customerId As Integer, buildtypeId As Integer) As DataSet Implements IComposerExternalUpdateService.LoadAllWebChangesForBuildProcess
        Throw New NotImplementedException()
    End Function
    Private Function LoadAllWebChangesForBuildProcessSecure(ByVal majorVersion As String, ByVal minorVersion As String, ByVal impVersion As String, ByVal customerId As Integer, buildtypeId As Integer, diamondTrustedSecurityToken As String) As DataSet Implements IComposerExternalUpdateService.LoadAllWebChangesForBuildProcessSecure
        Throw New NotImplementedException()
    End Function
    Private Function LoadComponentsToBuild(ByVal majorVersion As Integer, ByVal minorVersion As Integer, ByVal impVersion As Integer, ByVal customerId As Integer) As DataSet Implements IComposerExternalUpdateService.LoadComponentsToBuild
        Throw New NotImplementedException()
    End Function
    Private Function LoadComponentsToBuildSecure(ByVal majorVersion As Integer, ByVal minorVersion As Integer, ByVal impVersion As Integer, ByVal customerId As Integer, ByVal diamondTrustedSecurityToken As String) As DataSet Implements IComposerExternalUpdateService.LoadComponentsToBuildSecure
        Throw New NotImplementedException()
    End Function
    Private Function PublishScheduledDeployments() As PublishScheduledDeployments.Response Implements IComposerExternalUpdateService.PublishScheduledDeployments
        Throw New NotImplementedException()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class

''' <summary>
''' The wire name of the real contract, with the operations this stand-in implements: the loopback
''' host serves this one, as Mono's ServiceHost overflows its stack on the real contract.
''' </summary>
<ServiceContract(Name:="IComposerExternalUpdateService")>
Public Interface IComposerExternalUpdateServiceHost
    <OperationContract()> Function LogDeployment(ByVal request As Global.Diamond.Common.Services.Messages.ComposerUpdateService.LogDeployment.Request) As Global.Diamond.Common.Services.Messages.ComposerUpdateService.LogDeployment.Response
End Interface
