' Declares a one-operation WCF contract: SyncDiamondToComposer takes a Request and returns a
' Response from Messages.ComposerUpdateService, either synchronously or through a Begin/End
' asynchronous pair that WCF treats as the same operation.
Imports Diamond.Common.Services.Messages
Namespace Global.Diamond.Common.Services.Interfaces
    <System.ServiceModel.ServiceContract, System.ServiceModel.DataContractFormat> _
Public Interface ISyncDiamondToComposer
        Inherits Diamond.Common.Services.Interfaces.IServiceBaseWithIDisposable


        <System.ServiceModel.OperationContract()> _
    Function SyncDiamondToComposer(ByVal request As Messages.ComposerUpdateService.SyncDiamondToComposer.Request) As Messages.ComposerUpdateService.SyncDiamondToComposer.Response


        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginSyncDiamondToComposer(ByVal request As Messages.ComposerUpdateService.SyncDiamondToComposer.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        ''' <summary>
        ''' Completes the call started by BeginSyncDiamondToComposer and returns its Response.
        ''' </summary>
        Function EndSyncDiamondToComposer(ByVal e As System.IAsyncResult) As Messages.ComposerUpdateService.SyncDiamondToComposer.Response

    End Interface
End Namespace
