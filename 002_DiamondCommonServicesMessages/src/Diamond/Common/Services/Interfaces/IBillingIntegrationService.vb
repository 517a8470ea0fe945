' Declares a WCF contract for billing integration with three operations: populating billing
' information, fetching policy cancellation information and populating policy information. Each
' appears as a synchronous method plus a Begin/End pair marked AsyncPattern. WCF merges each pair
' into one operation by dropping the Begin prefix, so both forms exchange the same Request and
' Response from the BillingIntegrationService messages. The #Region blocks only group each set of
' methods and do not affect the contract.
#Region " Option"
Option Explicit On
Option Strict On
Option Infer On
Imports Diamond.Common.Services.Messages
#End Region

#Region " Imports"
Imports System.ServiceModel
#End Region

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' DataContractFormat makes the DataContractSerializer handle the messages of all three
    ''' operations.
    ''' </summary>
    <ServiceContract()> <DataContractFormat()> Public Interface IBillingIntegrationService
        Inherits IServiceBaseWithIDisposable

#Region "PopulateBillingInformation"
        <OperationContract()> Function PopulateBillingInformation(
                ByVal request As BillingIntegrationService.PopulateBillingInformation.Request
            ) As BillingIntegrationService.PopulateBillingInformation.Response

        ''' <summary>
        ''' callback fires when the call completes, and [object] is handed back as AsyncState so the
        ''' caller can match the completion to this request.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> Function BeginPopulateBillingInformation(
                ByVal request As BillingIntegrationService.PopulateBillingInformation.Request,
                callback As AsyncCallback,
                [object] As Object
            ) As IAsyncResult

        ''' <summary>
        ''' It must keep the End prefix, the same name as its Begin method after the prefix, and no
        ''' OperationContract attribute, or WCF cannot pair the two.
        ''' </summary>
        Function EndPopulateBillingInformation(
                e As IAsyncResult
            ) As BillingIntegrationService.PopulateBillingInformation.Response
#End Region

#Region "GetPolicyCancellationInformation"
        <OperationContract()> Function GetPolicyCancellationInformation(
                ByVal request As BillingIntegrationService.GetPolicyCancellationInformation.Request
            ) As BillingIntegrationService.GetPolicyCancellationInformation.Response

        <OperationContract(AsyncPattern:=True)> Function BeginGetPolicyCancellationInformation(
                ByVal request As BillingIntegrationService.GetPolicyCancellationInformation.Request,
                callback As AsyncCallback,
                [object] As Object
            ) As IAsyncResult

        Function EndGetPolicyCancellationInformation(
                e As IAsyncResult
            ) As BillingIntegrationService.GetPolicyCancellationInformation.Response
#End Region

#Region "PopulatePolicyInformation"
        <OperationContract()> Function PopulatePolicyInformation(
                ByVal request As BillingIntegrationService.PopulatePolicyInformation.Request
            ) As BillingIntegrationService.PopulatePolicyInformation.Response

        <OperationContract(AsyncPattern:=True)> Function BeginPopulatePolicyInformation(
                ByVal request As BillingIntegrationService.PopulatePolicyInformation.Request,
                callback As AsyncCallback,
                [object] As Object
            ) As IAsyncResult

        ''' <summary>
        ''' e must be the IAsyncResult that BeginPopulatePolicyInformation returned; End waits for
        ''' that call and yields its Response.
        ''' </summary>
        Function EndPopulatePolicyInformation(
                e As IAsyncResult
            ) As BillingIntegrationService.PopulatePolicyInformation.Response
#End Region

    End Interface

End Namespace
