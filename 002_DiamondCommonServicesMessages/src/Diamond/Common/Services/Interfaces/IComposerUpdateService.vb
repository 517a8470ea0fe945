' Declares a WCF contract with three update operations, each as a blocking call plus an
' AsyncPattern Begin/End pair. Its Request and Response classes come from the same
' ComposerUpdateService namespace as IComposerExternalUpdateService, so both contracts accept
' identical messages for these three operations.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel

Imports Diamond.Common.Services.Messages.ComposerUpdateService

Namespace Global.Diamond.Common.Services.Interfaces
    ''' <summary>
    ''' DataContractFormat selects the data contract serializer for these message classes.
    ''' </summary>
    <ServiceContract(), DataContractFormat()> _
    Public Interface IComposerUpdateService
        Inherits IServiceBaseWithIDisposable
        <OperationContract()> _
        Function CheckForUpdates(ByVal request As CheckForUpdates.Request) As CheckForUpdates.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginCheckForUpdates(ByVal request As CheckForUpdates.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' End methods carry no OperationContract because WCF finds each one by name from the Begin
        ''' method marked AsyncPattern, so renaming one without the other breaks the contract.
        ''' </summary>
        Function EndCheckForUpdates(ByVal e As IAsyncResult) As CheckForUpdates.Response

        <OperationContract()> _
        Function SyncDiamondToComposer(ByVal request As SyncDiamondToComposer.Request) As SyncDiamondToComposer.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginSyncDiamondToComposer(ByVal request As SyncDiamondToComposer.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSyncDiamondToComposer(ByVal e As IAsyncResult) As SyncDiamondToComposer.Response

        <OperationContract()> _
        Function CheckForNewSystem(ByVal request As CheckForNewSystem.Request) As CheckForNewSystem.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginCheckForNewSystem(ByVal request As CheckForNewSystem.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndCheckForNewSystem(ByVal e As IAsyncResult) As CheckForNewSystem.Response

    End Interface
End Namespace
