' Declares a WCF contract for five reinsurance operations: two that take Create requests and three
' that take Load requests. Each is exposed synchronously and as a Begin/End pair with
' AsyncPattern:=True. Every operation has its own Request and Response pair in
' Messages.ReinsuranceService, imported so the short type names resolve. The final Begin argument
' comes back through the IAsyncResult as AsyncState.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.ReinsuranceService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' Through Inherits, any implementation must also satisfy IServiceBaseWithIDisposable as well
    ''' as the operations declared below.
    ''' </summary>
    <ServiceContract>
    <DataContractFormat>
    Public Interface IReinsuranceService
        Inherits IServiceBaseWithIDisposable

        <OperationContract> Function CreateReinsurancePremiumData(ByVal request As CreateReinsurancePremiumData.Request) As CreateReinsurancePremiumData.Response
        ''' <summary>
        ''' AsyncPattern:=True folds this Begin method and EndCreateReinsurancePremiumData into the
        ''' CreateReinsurancePremiumData operation. Clients see one operation whichever form they
        ''' call.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> Function BeginCreateReinsurancePremiumData(ByVal request As CreateReinsurancePremiumData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndCreateReinsurancePremiumData(ByVal e As IAsyncResult) As CreateReinsurancePremiumData.Response

        <OperationContract> Function CreateReinsuranceClaimData(ByVal request As CreateReinsuranceClaimData.Request) As CreateReinsuranceClaimData.Response
        <OperationContract(AsyncPattern:=True)> Function BeginCreateReinsuranceClaimData(ByVal request As CreateReinsuranceClaimData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndCreateReinsuranceClaimData(ByVal e As IAsyncResult) As CreateReinsuranceClaimData.Response

        <OperationContract> Function LoadPolicyReinsuranceData(ByVal request As LoadPolicyReinsuranceData.Request) As LoadPolicyReinsuranceData.Response
        <OperationContract(AsyncPattern:=True)> Function BeginLoadPolicyReinsuranceData(ByVal request As LoadPolicyReinsuranceData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadPolicyReinsuranceData(ByVal e As IAsyncResult) As LoadPolicyReinsuranceData.Response

        <OperationContract> Function LoadClaimReinsuranceData(ByVal request As LoadClaimReinsuranceData.Request) As LoadClaimReinsuranceData.Response
        <OperationContract(AsyncPattern:=True)> Function BeginLoadClaimReinsuranceData(ByVal request As LoadClaimReinsuranceData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadClaimReinsuranceData(ByVal e As IAsyncResult) As LoadClaimReinsuranceData.Response

        <OperationContract> Function LoadTreatyReinsuranceData(ByVal request As LoadTreatyReinsuranceData.Request) As LoadTreatyReinsuranceData.Response
        <OperationContract(AsyncPattern:=True)> Function BeginLoadTreatyReinsuranceData(ByVal request As LoadTreatyReinsuranceData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadTreatyReinsuranceData(ByVal e As IAsyncResult) As LoadTreatyReinsuranceData.Response

    End Interface

End Namespace
