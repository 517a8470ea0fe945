' Declares a WCF contract with two operations, one loading and one saving a location cost
' estimate. Each is available as a synchronous call and as a Begin/End pair marked
' AsyncPattern:=True, using the same Request and Response types.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.ReplacementCostService

Namespace Global.Diamond.Common.Services.Interfaces

    <ServiceContract>
    <DataContractFormat>
    Public Interface IReplacementCostService
        Inherits IServiceBaseWithIDisposable

        <OperationContract> Function LoadLocationCostEstimate(ByVal request As LoadLocationCostEstimate.Request) As LoadLocationCostEstimate.Response
        <OperationContract(AsyncPattern:=True)> Function BeginLoadLocationCostEstimate(ByVal request As LoadLocationCostEstimate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadLocationCostEstimate(ByVal e As IAsyncResult) As LoadLocationCostEstimate.Response

        ''' <summary>
        ''' Save and Load use separate message types, so data from a
        ''' LoadLocationCostEstimate.Response has to be placed into a
        ''' SaveLocationCostEstimate.Request before it can be saved.
        ''' </summary>
        <OperationContract> Function SaveLocationCostEstimate(ByVal request As SaveLocationCostEstimate.Request) As SaveLocationCostEstimate.Response
        <OperationContract(AsyncPattern:=True)> Function BeginSaveLocationCostEstimate(ByVal request As SaveLocationCostEstimate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSaveLocationCostEstimate(ByVal e As IAsyncResult) As SaveLocationCostEstimate.Response

    End Interface

End Namespace
