' Declares a WCF service contract for three update operations, each exchanged as one Request and
' one Response message. DataContractFormat makes WCF serialize those messages with
' DataContractSerializer. Every operation appears twice: once as a synchronous method and once as
' a Begin/End pair marked AsyncPattern. WCF folds each pair into the operation of the same name,
' so both forms send identical messages and must keep matching Request and Response types.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.DiamondUpdateService

Namespace Global.Diamond.Common.Services.Interfaces
    <ServiceContract()>
    <DataContractFormat()>
    Public Interface IDiamondUpdateService
        Inherits IServiceBaseWithIDisposable

#Region " LoadDeploymentLog "

        <OperationContract()>
        Function LoadDeploymentLog(ByVal request As LoadDeploymentLog.Request) As LoadDeploymentLog.Response

        ''' <summary>
        ''' The final argument is the caller's state object, which comes back through the returned
        ''' IAsyncResult. Pass that IAsyncResult to the matching End method to get the response.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadDeploymentLog(ByVal request As LoadDeploymentLog.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadDeploymentLog(ByVal e As IAsyncResult) As LoadDeploymentLog.Response

#End Region

#Region " ApplyUpdates "

        <OperationContract()>
        Function ApplyUpdates(ByVal request As ApplyUpdates.Request) As ApplyUpdates.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginApplyUpdates(ByVal request As ApplyUpdates.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndApplyUpdates(ByVal e As IAsyncResult) As ApplyUpdates.Response

#End Region

#Region " UpdateDiamondSystem "

        <OperationContract()>
        Function UpdateDiamondSystem(ByVal request As UpdateDiamondSystem.Request) As UpdateDiamondSystem.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateDiamondSystem(ByVal request As UpdateDiamondSystem.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndUpdateDiamondSystem(ByVal e As IAsyncResult) As UpdateDiamondSystem.Response

#End Region

    End Interface

End Namespace
