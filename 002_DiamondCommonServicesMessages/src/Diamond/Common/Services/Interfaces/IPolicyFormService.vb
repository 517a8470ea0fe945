' Declares the WCF service contract for policy form operations, with request and response types
' taken from the nested Request and Response classes in the PolicyFormService messages namespace.
' Every operation except CompleteExistingManualForm is declared twice: once as a plain synchronous
' call and once as a Begin/End pair in the asynchronous programming model. WCF maps each Begin/End
' pair onto the same operation as its synchronous twin, so a client may call either form and the
' service sees one action. To get the response from a Begin call, pass its IAsyncResult to the
' matching End method.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel

Imports Diamond.Common.Services.Messages.PolicyFormService

Namespace Global.Diamond.Common.Services.Interfaces
    <ServiceContract()>
    <DataContractFormat()>
    Public Interface IPolicyFormService
        Inherits IServiceBaseWithIDisposable

#Region "Add Manual Form"
        ''' <summary>
        ''' This is the synchronous form. Its name must stay identical to the Begin/End stem so WCF
        ''' pairs the asynchronous methods with the same operation.
        ''' </summary>
        <OperationContract()> Function AddManualPolicyForm(ByVal request As AddManualPolicyForm.Request) As AddManualPolicyForm.Response
        ''' <summary>
        ''' AsyncPattern:=True tells WCF to look for an End method with the same name stem. The
        ''' callback and state object go with the returned IAsyncResult.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> Function BeginAddManualPolicyForm(ByVal request As AddManualPolicyForm.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' End methods carry no OperationContract, as the async pattern requires. The response type
        ''' matches the synchronous form so both paths yield the same message.
        ''' </summary>
        Function EndAddManualPolicyForm(ByVal e As IAsyncResult) As AddManualPolicyForm.Response
#End Region

        <OperationContract()> Function GetFormVersionData(ByVal request As GetFormVersionData.Request) As GetFormVersionData.Response
        <OperationContract(AsyncPattern:=True)> Function BeginGetFormVersionData(ByVal request As GetFormVersionData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndGetFormVersionData(ByVal e As IAsyncResult) As GetFormVersionData.Response

#Region "Delete Manual Form"
        <OperationContract()> Function DeleteManualPolicyForm(ByVal request As DeleteManualPolicyForm.Request) As DeleteManualPolicyForm.Response
        <OperationContract(AsyncPattern:=True)> Function BeginDeleteManualPolicyForm(ByVal request As DeleteManualPolicyForm.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndDeleteManualPolicyForm(ByVal e As IAsyncResult) As DeleteManualPolicyForm.Response
#End Region

        <OperationContract()> Function LoadRisks(ByVal request As LoadRisks.Request) As LoadRisks.Response
        <OperationContract(AsyncPattern:=True)> Function BeginLoadRisks(ByVal request As LoadRisks.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadRisks(ByVal e As IAsyncResult) As LoadRisks.Response

        <OperationContract()> Function LoadForView(ByVal request As LoadForView.Request) As LoadForView.Response
        <OperationContract(AsyncPattern:=True)> Function BeginLoadForView(ByVal request As LoadForView.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadForView(ByVal e As IAsyncResult) As LoadForView.Response

        <OperationContract()> Function TestConfigurableFormsBook(ByVal request As TestConfigurableFormsBook.Request) As TestConfigurableFormsBook.Response
        <OperationContract(AsyncPattern:=True)> Function BeginTestConfigurableFormsBook(ByVal request As TestConfigurableFormsBook.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndTestConfigurableFormsBook(ByVal e As IAsyncResult) As TestConfigurableFormsBook.Response

        'Additional info
        <OperationContract()> Function LoadAdditionalinfo(ByVal request As LoadAdditionalinfo.Request) As LoadAdditionalinfo.Response
        <OperationContract(AsyncPattern:=True)> Function BeginLoadAdditionalinfo(ByVal request As LoadAdditionalinfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadAdditionalinfo(ByVal e As IAsyncResult) As LoadAdditionalinfo.Response

        'Additional info
        <OperationContract()> Function SaveAdditionalinfo(ByVal request As SaveAdditionalInfo.Request) As SaveAdditionalInfo.Response
        <OperationContract(AsyncPattern:=True)> Function BeginSaveAdditionalinfo(ByVal request As SaveAdditionalInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSaveAdditionalinfo(ByVal e As IAsyncResult) As SaveAdditionalInfo.Response

        <OperationContract()> Function AddFormAndPrintByCategory(ByVal request As AddFormAndPrintByCategory.Request) As AddFormAndPrintByCategory.Response
        <OperationContract(AsyncPattern:=True)> Function BeginAddFormAndPrintByCategory(ByVal request As AddFormAndPrintByCategory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndAddFormAndPrintByCategory(ByVal e As IAsyncResult) As AddFormAndPrintByCategory.Response

        <OperationContract()> Function AddFormsAndPrintByFormVersion(ByVal request As AddFormsAndPrintByFormVersion.Request) As AddFormsAndPrintByFormVersion.Response
        <OperationContract(AsyncPattern:=True)> Function BeginAddFormsAndPrintByFormVersion(ByVal request As AddFormsAndPrintByFormVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndAddFormsAndPrintByFormVersion(ByVal e As IAsyncResult) As AddFormsAndPrintByFormVersion.Response

        ''' <summary>
        ''' Only a synchronous form is declared here, so clients have no Begin/End variant. Adding
        ''' one means adding a Begin method marked AsyncPattern:=True and an unattributed End
        ''' method, both using this exact name stem.
        ''' </summary>
        <OperationContract()> Function CompleteExistingManualForm(ByVal request As CompleteExistingManualForm.Request) As CompleteExistingManualForm.Response
    End Interface
End Namespace
