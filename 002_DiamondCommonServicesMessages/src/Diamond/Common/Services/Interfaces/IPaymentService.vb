' Declares the WCF contract for the payment service. A client channel or generated proxy sends one
' Request object per call, and the implementing service returns the paired Response; every
' operation here is request-reply. Each operation's request and response are nested types of a
' message class, and the Imports let those classes be named unqualified whichever sub-namespace
' holds them. The contract holds no state and imposes no call order, so any sequencing between
' operations belongs to the implementation. The interface also inherits
' IServiceBaseWithIDisposable, so an implementer must satisfy those members too.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.PaymentService
Imports Diamond.Common.Services.Messages.PaymentService.EFTStatusDetail
Imports Diamond.Common.Services.Messages.PaymentService.SweepJob
Imports Diamond.Common.Services.Messages.PaymentService.Recon
Imports Diamond.Common.Services.Messages.PaymentService.ChargebackReports

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' ServiceContract sets no Name or Namespace, so action URIs are built from the WCF default
    ''' namespace, the interface name and each method name. Renaming the interface or any method
    ''' therefore changes the wire contract and breaks deployed clients. DataContractFormat selects
    ''' DataContractSerializer for every message, so each Request and Response type must be
    ''' serializable by it.
    ''' </summary>
    <ServiceContract(), DataContractFormat()>
    Public Interface IPaymentService
        Inherits IServiceBaseWithIDisposable

#Region "Credit Card"

        ''' <summary>
        ''' Every operation below has the same shape: one Request argument in and the matching
        ''' Response out. The operation is named after the method, and because the body is wrapped,
        ''' the parameter name Message is also part of the serialized request.
        ''' </summary>
        <OperationContract()>
        Function ProcessCreditCardPayment(ByVal Message As ProcessCreditCardPayment.Request) As ProcessCreditCardPayment.Response

        <OperationContract()>
        Function GetTransactionAuthorizationData(ByVal Message As GetTransactionAuthorizationData.Request) As GetTransactionAuthorizationData.Response

        <OperationContract()>
        Function ProcessCreditCardRefund(ByVal Message As ProcessCreditCardRefund.Request) As ProcessCreditCardRefund.Response

        <OperationContract()>
        Function GetGateways(ByVal Message As GetGateways.Request) As GetGateways.Response

#End Region

#Region "Printing"

        <OperationContract()>
        Function GetPaymentPrintData(ByVal Message As GetPaymentPrintData.Request) As GetPaymentPrintData.Response

#End Region

#Region "Remit Items"

        <OperationContract()>
        Function CreateRemitItem(ByVal Message As CreateRemitItem.Request) As CreateRemitItem.Response

        <OperationContract()>
        Function DeleteRemitItem(ByVal Message As DeleteRemitItem.Request) As DeleteRemitItem.Response

        ''' <summary>
        ''' On the wire this operation is FindRemitItems, but its messages come from the singular
        ''' FindRemitItem class, so search for that name when looking for its Request and Response
        ''' types.
        ''' </summary>
        <OperationContract()>
        Function FindRemitItems(ByVal Message As FindRemitItem.Request) As FindRemitItem.Response

        <OperationContract()>
        Function LoadRemitItem(ByVal Message As LoadRemitItem.Request) As LoadRemitItem.Response

        <OperationContract()>
        Function UpdateRemitItem(ByVal Message As UpdateRemitItem.Request) As UpdateRemitItem.Response

#End Region

#Region "ACH Transactions"


#Region "EFT Release"

        ''' <summary>
        ''' The ACH Transactions region only nests the EFT Release, EFT Search and EFT Status Detail
        ''' regions. Regions are editor grouping and have no effect on the contract or on the order
        ''' of calls.
        ''' </summary>
        <OperationContract()>
        Function ActivateACHTransactions(ByVal Message As ActivateACHTransactions.Request) As ActivateACHTransactions.Response

        <OperationContract()>
        Function ApproveACHTransactions(ByVal Message As ApproveACHTransactions.Request) As ApproveACHTransactions.Response

#End Region

#Region "EFT Search"

        <OperationContract()>
        Function FindEFTTransactions(ByVal Message As FindEFTTransactions.Request) As FindEFTTransactions.Response

        <OperationContract()>
        Function PostOfflineEFTFile(ByVal Message As PostOfflineEFTFile.Request) As PostOfflineEFTFile.Response

#End Region

#Region "EFT Status Detail"

        ''' <summary>
        ''' LoadEFTTransaction, CancelEFTTransaction and ModifyEFTTransaction are named without
        ''' qualification and resolve through the Imports. If two imported namespaces ever declare
        ''' the same class name, these declarations become ambiguous and stop compiling.
        ''' </summary>
        <OperationContract()>
        Function LoadEFTTransaction(ByVal Message As LoadEFTTransaction.Request) As LoadEFTTransaction.Response

        <OperationContract()>
        Function CancelEFTTransaction(ByVal Message As CancelEFTTransaction.Request) As CancelEFTTransaction.Response

        <OperationContract()>
        Function ModifyEFTTransaction(ByVal Message As ModifyEFTTransaction.Request) As ModifyEFTTransaction.Response

#End Region

#End Region

#Region "On Demand Checks"

        <OperationContract()>
        Function LoadOnDemandCheck(ByVal Message As LoadOnDemandCheck.Request) As LoadOnDemandCheck.Response

        <OperationContract()>
        Function UpdateOnDemandCheck(ByVal Message As UpdateOnDemandCheck.Request) As UpdateOnDemandCheck.Response

#End Region

#Region "Payment Sweeps"

        ''' <summary>
        ''' The five wire payment summary operations are independent calls. Nothing in the contract
        ''' requires ApproveWirePaymentSummary to follow UpdateWirePaymentSummary, so any such
        ''' ordering must be enforced by the service.
        ''' </summary>
        <OperationContract()>
        Function CreateWirePaymentSummaries(ByVal Message As CreateWirePaymentSummaries.Request) As CreateWirePaymentSummaries.Response

        <OperationContract()>
        Function FindWirePaymentSummaries(ByVal Message As FindWirePaymentSummaries.Request) As FindWirePaymentSummaries.Response

        <OperationContract()>
        Function UpdateWirePaymentSummary(ByVal Message As UpdateWirePaymentSummary.Request) As UpdateWirePaymentSummary.Response

        <OperationContract()>
        Function ApproveWirePaymentSummary(ByVal Message As ApproveWirePaymentSummary.Request) As ApproveWirePaymentSummary.Response

        <OperationContract()>
        Function DeleteWirePaymentSummary(ByVal Message As DeleteWirePaymentSummary.Request) As DeleteWirePaymentSummary.Response

#End Region

#Region "Manual Checks"

        <OperationContract()>
        Function LoadManualCheck(ByVal Message As LoadManualCheck.Request) As LoadManualCheck.Response

        <OperationContract()>
        Function UpdateManualCheck(ByVal Message As UpdateManualCheck.Request) As UpdateManualCheck.Response

#End Region

#Region "Window Check"

        <OperationContract()>
        Function CreateWindowCheck(ByVal Message As CreateWindowCheck.Request) As CreateWindowCheck.Response

        <OperationContract()>
        Function FindWindowCheck(ByVal Message As FindWindowCheck.Request) As FindWindowCheck.Response

#End Region

#Region "LinkWrite Off"

        <OperationContract()>
        Function LoadLinkCredit(ByVal Message As LoadLinkCredit.Request) As LoadLinkCredit.Response

        <OperationContract()>
        Function LoadLinkCreditForReinstate(ByVal Message As LoadLinkCreditForReinstate.Request) As LoadLinkCreditForReinstate.Response

#End Region

#Region "Refunds"

        ''' <summary>
        ''' Unlike the rest of this contract, both refund operations name their parameter Request
        ''' rather than Message. The parameter name is serialized inside the wrapped body, so
        ''' changing it to match the others would alter what clients must send.
        ''' </summary>
        <OperationContract()>
        Function ProcessEFTPaymentRefund(ByVal Request As ProcessEFTPaymentRefund.Request) As ProcessEFTPaymentRefund.Response

        <OperationContract()>
        Function ProcessCheckPaymentRefund(ByVal Request As ProcessCheckPaymentRefund.Request) As ProcessCheckPaymentRefund.Response

#End Region

#Region "Recon"

        ''' <summary>
        ''' Recon is the largest group here, with fourteen operations, and each is a separate round
        ''' trip. A client that matches payments and later unmatches them makes two calls, and the
        ''' contract implies no transaction spanning them.
        ''' </summary>
        <OperationContract()>
        Function CreateManualWirePayment(ByVal Message As CreateManualWirePayment.Request) As CreateManualWirePayment.Response

        <OperationContract()>
        Function CreateWireReconItems(ByVal Message As CreateWireReconItems.Request) As CreateWireReconItems.Response

        <OperationContract()>
        Function CreateGatewayReconItems(ByVal Message As CreateGatewayReconItems.Request) As CreateGatewayReconItems.Response

        <OperationContract()>
        Function LoadCreditReconItems(ByVal Message As LoadCreditReconItems.Request) As LoadCreditReconItems.Response

        <OperationContract()>
        Function LoadDistributionReconItems(ByVal Message As LoadDistributionReconItems.Request) As LoadDistributionReconItems.Response

        <OperationContract()>
        Function LoadInstallmentReconItems(ByVal Message As LoadInstallmentReconItems.Request) As LoadInstallmentReconItems.Response

        <OperationContract()>
        Function LoadOfflineEFTReconItems(ByVal Message As LoadOfflineEFTReconItems.Request) As LoadOfflineEFTReconItems.Response

        <OperationContract()>
        Function LoadWireCheckReconItems(ByVal Message As LoadWireCheckReconItems.Request) As LoadWireCheckReconItems.Response

        <OperationContract()>
        Function MatchPayments(ByVal Message As MatchPayments.Request) As MatchPayments.Response

        <OperationContract()>
        Function SaveDocuments(ByVal Message As SaveDocuments.Request) As SaveDocuments.Response

        <OperationContract()>
        Function SaveReconSearchItemsNotes(ByVal Message As SaveReconSearchItemsNotes.Request) As SaveReconSearchItemsNotes.Response

        <OperationContract()>
        Function SearchForMatchingPayments(ByVal Message As SearchForMatchingPayments.Request) As SearchForMatchingPayments.Response

        <OperationContract()>
        Function UnMatchPayments(ByVal Message As UnMatchPayments.Request) As UnMatchPayments.Response

        <OperationContract()>
        Function VoidPayments(ByVal Message As VoidPayments.Request) As VoidPayments.Response

#End Region

#Region "ChargebackReports"

        <OperationContract()>
        Function CreateChargebackReport(ByVal Message As CreateChargebackReport.Request) As CreateChargebackReport.Response

        <OperationContract()>
        Function FindChargebackItem(ByVal Message As FindChargebackItem.Request) As FindChargebackItem.Response

        <OperationContract()>
        Function FindChargebackReports(ByVal Message As FindChargebackReports.Request) As FindChargebackReports.Response

        <OperationContract()>
        Function LoadChargebackReport(ByVal Message As LoadChargebackReport.Request) As LoadChargebackReport.Response

#End Region

#Region "CounterSales"

        <OperationContract()>
        Function CreditCardSale(ByVal Message As CreditCardSale.Request) As CreditCardSale.Response

#End Region

#Region "Special Receive"

        <OperationContract()>
        Function CreateSpecialReceive(ByVal Message As CreateSpecialReceive.Request) As CreateSpecialReceive.Response

        <OperationContract()>
        Function FindSpecialReceive(ByVal Message As FindSpecialReceive.Request) As FindSpecialReceive.Response

        <OperationContract()>
        Function LoadSpecialReceive(ByVal Message As LoadSpecialReceive.Request) As LoadSpecialReceive.Response

        <OperationContract()>
        Function DeleteSpecialReceive(ByVal Message As DeleteSpecialReceive.Request) As DeleteSpecialReceive.Response

        <OperationContract()>
        Function UpdateSpecialReceive(ByVal Message As UpdateSpecialReceive.Request) As UpdateSpecialReceive.Response

#End Region

#Region "Electronic Payment Wizard"

        <OperationContract()>
        Function ElectronicPaymentWizard(ByVal Message As ElectronicPaymentWizard.Request) As ElectronicPaymentWizard.Response

#End Region

#Region "RTPC"

        ''' <summary>
        ''' RTPC closes the contract. Any method added to this interface needs the OperationContract
        ''' attribute, because a method without it stays on the interface but is not exposed to
        ''' clients.
        ''' </summary>
        <OperationContract()>
        Function LoadReject(ByVal Message As LoadReject.Request) As LoadReject.Response

        <OperationContract()>
        Function LoadRejectReasonCode(ByVal Message As LoadRejectReasonCode.Request) As LoadRejectReasonCode.Response


#End Region

    End Interface

End Namespace
