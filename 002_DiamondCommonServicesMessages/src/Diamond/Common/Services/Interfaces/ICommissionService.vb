' Declares a WCF contract for agency-bill work: getting bill data, adding transactions and
' adjustments, and applying payments. Each operation appears twice, as a blocking call and as a
' Begin/End pair marked AsyncPattern. Both forms take the same Request and Response classes from
' the CommissionService message namespace. An asynchronous caller must hand the IAsyncResult
' returned by a Begin method to its matching End method to get the response.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel

Imports Diamond.Common.Services.Messages.CommissionService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' DataContractFormat makes WCF serialize the Request and Response classes with the data
    ''' contract serializer rather than XmlSerializer.
    ''' </summary>
    <ServiceContract(), DataContractFormat()> _
    Public Interface ICommissionService
        Inherits IServiceBaseWithIDisposable

        <OperationContract()> _
        Function GetAgencyBillData(ByVal request As GetAgencyBillData.Request) As GetAgencyBillData.Response

        ''' <summary>
        ''' AsyncPattern tells WCF that this Begin method and EndGetAgencyBillData form one
        ''' asynchronous operation, and the callback and state object must stay last in the
        ''' parameter list.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
        Function BeginGetAgencyBillData(ByVal request As GetAgencyBillData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndGetAgencyBillData(ByVal e As IAsyncResult) As GetAgencyBillData.Response

        <OperationContract()> _
        Function AddAgencyBillTransaction(ByVal request As AddAgencyBillTransaction.Request) As AddAgencyBillTransaction.Response

        <OperationContract(AsyncPattern:=True)> _
        Function BeginAddAgencyBillTransaction(ByVal request As AddAgencyBillTransaction.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndAddAgencyBillTransaction(ByVal e As IAsyncResult) As AddAgencyBillTransaction.Response

        ''' <summary>
        ''' Uses message types separate from AddAgencyBillTransaction, so changing either Request
        ''' class leaves the other operation's wire shape untouched.
        ''' </summary>
        <OperationContract()> _
        Function AddAgencyBillTransactionByPolicyIdImageNum(ByVal request As AddAgencyBillTransactionByPolicyIdImageNum.Request) As AddAgencyBillTransactionByPolicyIdImageNum.Response

        <OperationContract(AsyncPattern:=True)> _
        Function BeginAddAgencyBillTransactionByPolicyIdImageNum(ByVal request As AddAgencyBillTransactionByPolicyIdImageNum.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndAddAgencyBillTransactionByPolicyIdImageNum(ByVal e As IAsyncResult) As AddAgencyBillTransactionByPolicyIdImageNum.Response

        <OperationContract()> _
        Function AddAgencyBillAdjustment(ByVal request As AddAgencyBillAdjustment.Request) As AddAgencyBillAdjustment.Response

        <OperationContract(AsyncPattern:=True)> _
        Function BeginAddAgencyBillAdjustment(ByVal request As AddAgencyBillAdjustment.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndAddAgencyBillAdjustment(ByVal e As IAsyncResult) As AddAgencyBillAdjustment.Response

        <OperationContract()> _
        Function ApplyAgencyBillPayment(ByVal request As ApplyAgencyBillPayment.Request) As ApplyAgencyBillPayment.Response

        <OperationContract(AsyncPattern:=True)> _
        Function BeginApplyAgencyBillPayment(ByVal request As ApplyAgencyBillPayment.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndApplyAgencyBillPayment(ByVal e As IAsyncResult) As ApplyAgencyBillPayment.Response

    End Interface


End Namespace
