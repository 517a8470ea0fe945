' Declares a WCF contract with a single operation, UpdateLossHistoriesOnRenewal, offered as a
' synchronous call and as a Begin/End pair over the same Request and Response classes.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.LossHistoryService

Namespace Global.Diamond.Common.Services.Interfaces
    <ServiceContract()>
    <ServiceModel.DataContractFormat()>
    Public Interface ILossHistoryService
        Inherits Interfaces.IServiceBaseWithIDisposable

        <OperationContract()>
        Function UpdateLossHistoriesOnRenewal(ByVal request As UpdateLossHistoriesOnRenewal.Request) As UpdateLossHistoriesOnRenewal.Response

        ''' <summary>
        ''' The trailing Object argument is the async state, which comes back as AsyncState on the
        ''' IAsyncResult passed to EndUpdateLossHistoriesOnRenewal.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateLossHistoriesOnRenewal(ByVal request As UpdateLossHistoriesOnRenewal.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndUpdateLossHistoriesOnRenewal(ByVal e As System.IAsyncResult) As UpdateLossHistoriesOnRenewal.Response
    End Interface
End Namespace
