' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): the deployment log of the external update service.
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.ComposerUpdateService

Public Class ComposerExternalUpdateService
    Implements IDisposable, IComposerExternalUpdateServiceHost

    Private Shared ReadOnly m_Log As New List(Of String)

    ''' <summary>Logs the deployment of a customer's machine; a deployment without an id is refused.</summary>
    Public Function LogDeployment(ByVal request As LogDeployment.Request) As LogDeployment.Response Implements IComposerExternalUpdateServiceHost.LogDeployment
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

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class

''' <summary>The wire name of the real contract, with the operations this stand-in implements.</summary>
<ServiceContract(Name:="IComposerExternalUpdateService")>
Public Interface IComposerExternalUpdateServiceHost
    <OperationContract()> Function LogDeployment(ByVal request As Global.Diamond.Common.Services.Messages.ComposerUpdateService.LogDeployment.Request) As Global.Diamond.Common.Services.Messages.ComposerUpdateService.LogDeployment.Response
End Interface
