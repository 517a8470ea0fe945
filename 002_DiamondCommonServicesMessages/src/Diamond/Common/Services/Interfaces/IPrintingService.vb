' Declares the WCF contract for printing operations. From ReceiveEvent through
' LoadFormsByFormCategory, each operation comes in two forms: a synchronous method and a Begin/End
' pair marked AsyncPattern. WCF folds each pair into one operation of the same name, so a client
' may call either way while the service exposes a single contract entry. The remaining operations
' are synchronous only. Every operation passes one Request and, except
' SetPrintFormSuppressionAndOutputType, returns one Response, all serialized by
' DataContractSerializer. An asynchronous caller must pass the IAsyncResult from Begin to the
' matching End to obtain the response or any fault.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.PrintingService
Imports Diamond.Common.Services.Messages.PrintingService.LoadPrintHistory
Imports Diamond.Common.Services.Messages.PrintingService.LoadPolicyPrintDistributionHistory
Imports Diamond.Common.Services.Messages.PrintingService.LoadEmailQueueHistory
Imports Diamond.Common.Services.Messages.PrintingService.FilterPrintHistory
Imports Diamond.Common.Services.Messages.PrintingService.ReprintJob
Imports Diamond.Common.Services.Messages.PrintingService.ReprintPolicyPackage
Imports Diamond.Common.Services.Messages.PrintingService.ResendEmail
Imports Diamond.Common.Services.Messages.PrintingService.SavePrintControl
Imports Diamond.Common.Services.Messages.PrintingService.SaveNoticesAndQuestionnaires
Imports Diamond.Common.Services.Messages.PrintingService.ProcessUnprocessedPrinting
Imports Diamond.Common.Services.Messages.PrintingService.UpdatePrintExportStatus
Imports Diamond.Common.Services.Messages.PrintingService.UpdateViewedStatus
Imports Diamond.Common.Services.Messages.PrintingService.GetPrintReportingData
Imports Diamond.Common.Services.Messages.PrintingService.SavePolicyPrintDistribution
Imports Diamond.Common.Services.Messages.PrintingService.GetPolicyPrintDistribution
Imports Diamond.Common.Services.Messages.PrintingService.LoadEmailTemplate
Imports Diamond.Common.Services.Messages.PrintingService.LoadAllEmailTemplates
Imports Diamond.Common.Services.Messages.PrintingService.SaveEmailTemplate
Imports Diamond.Common.Services.Messages.PrintingService.LoadFormsByFormCategory
Imports Diamond.Common.Services.Messages.PrintingService.AddManualAgencyForm
Imports Diamond.Common.Services.Messages.PrintingService.SaveAgencyFormAdditionalInformation
Imports Diamond.Common.Services.Messages.PrintingService.DeleteAgencyManualForm
Imports Diamond.Common.Services.Messages.PrintingService.GetAgencyFormsByAgencyId
Imports Diamond.Common.Services.Messages.PrintingService.CreateAgencyPrintOutput
Imports Diamond.Common.Services.Messages.PrintingService.LoadAgencyPrintHistory
Imports Diamond.Common.Services.Messages.PrintingService.PreviewForm
Imports Diamond.Common.Services.Messages.PrintingService.ReprintAgencyJob
Imports Diamond.Common.Services.Messages.PrintingService.DeletePolicyFormFromPrintXML
Imports Diamond.Common.Services.Messages.PrintingService.UpdatePrintXMLStatus
Imports Diamond.Common.Services.Messages.PrintingService.LoadClaimPrintDistribution
Imports Diamond.Common.Services.Messages.PrintingService.SaveClaimPrintDistribution
Imports Diamond.Common.Services.Messages.PrintingService.GetPrintProcess
Namespace Global.Diamond.Common.Services.Interfaces
    ''' <summary>
    ''' With no Namespace set, action URIs come from the default namespace, the interface name and
    ''' the operation name. Because the Begin prefix is dropped when WCF names an asynchronous
    ''' operation, BeginReceiveEvent and ReceiveEvent share one action.
    ''' </summary>
    <ServiceContract(), DataContractFormat()>
    Public Interface IPrintingService
        Inherits IServiceBaseWithIDisposable

        ''' <summary>
        ''' ReceiveEvent sets the pattern repeated below: the synchronous method, then Begin taking
        ''' the same Request plus an AsyncCallback and a state object, then End taking the
        ''' IAsyncResult. The Begin and End signatures and the Response type must agree with the
        ''' synchronous form, or WCF rejects the contract when it is loaded.
        ''' </summary>
        <OperationContract()>
        Function ReceiveEvent(ByVal request As ReceiveEvent.Request) As ReceiveEvent.Response

        ''' <summary>
        ''' The state argument is written [object] in brackets because Object is a keyword. It comes
        ''' back unchanged through IAsyncResult.AsyncState, so a caller can pass context to its
        ''' callback.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginReceiveEvent(ByVal request As ReceiveEvent.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End carries no OperationContract attribute because WCF pairs it with Begin by name.
        ''' Adding the attribute here would make the contract invalid.
        ''' </summary>
        Function EndReceiveEvent(ByVal e As IAsyncResult) As ReceiveEvent.Response

        <OperationContract()>
        Function LoadPrintHistory(ByVal request As LoadPrintHistory.Request) As LoadPrintHistory.Response

        ''' <summary>
        ''' This Begin method spells its parameter callBack while others spell it callback. Begin's
        ''' callback and state parameters are not part of the message, so the difference never
        ''' reaches the wire.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPrintHistory(ByVal request As LoadPrintHistory.Request, ByVal callBack As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadPrintHistory(ByVal e As IAsyncResult) As LoadPrintHistory.Response

        <OperationContract()>
        Function LoadPolicyPrintDistributionHistory(ByVal request As LoadPolicyPrintDistributionHistory.Request) As LoadPolicyPrintDistributionHistory.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPolicyPrintDistributionHistory(ByVal request As LoadPolicyPrintDistributionHistory.Request, ByVal callBack As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadPolicyPrintDistributionHistory(ByVal e As IAsyncResult) As LoadPolicyPrintDistributionHistory.Response

        <OperationContract()>
        Function LoadEmailQueueHistory(ByVal request As LoadEmailQueueHistory.Request) As LoadEmailQueueHistory.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadEmailQueueHistory(ByVal request As LoadEmailQueueHistory.Request, ByVal callBack As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadEmailQueueHistory(ByVal e As IAsyncResult) As LoadEmailQueueHistory.Response

        <OperationContract()>
        Function LoadEliosHistory(ByVal request As LoadEliosHistory.Request) As LoadEliosHistory.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadEliosHistory(ByVal request As LoadEliosHistory.Request, ByVal callBack As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadEliosHistory(ByVal e As IAsyncResult) As LoadEliosHistory.Response

        <OperationContract()>
        Function FilterPrintHistory(ByVal request As FilterPrintHistory.Request) As FilterPrintHistory.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginFilterPrintHistory(ByVal request As FilterPrintHistory.Request, ByVal callBack As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndFilterPrintHistory(ByVal e As IAsyncResult) As FilterPrintHistory.Response

        <OperationContract()>
        Function ReprintJob(ByVal request As ReprintJob.Request) As ReprintJob.Response

        ''' <summary>
        ''' Each Begin returns an IAsyncResult at once, and completion is signalled through the
        ''' callback or by waiting on that result. End blocks if it is called before completion, and
        ''' it should be called exactly once to finish the call and read the Response.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginReprintJob(ByVal request As ReprintJob.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndReprintJob(ByVal e As IAsyncResult) As ReprintJob.Response

        <OperationContract()>
        Function ReprintPolicyPackage(ByVal request As ReprintPolicyPackage.Request) As ReprintPolicyPackage.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginReprintPolicyPackage(ByVal request As ReprintPolicyPackage.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndReprintPolicyPackage(ByVal e As IAsyncResult) As ReprintPolicyPackage.Response

        <OperationContract()>
        Function ResendEmail(ByVal request As ResendEmail.Request) As ResendEmail.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginResendEmail(ByVal request As ResendEmail.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndResendEmail(ByVal e As IAsyncResult) As ResendEmail.Response

        <OperationContract()>
        Function SavePrintControl(ByVal request As SavePrintControl.Request) As SavePrintControl.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSavePrintControl(ByVal request As SavePrintControl.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSavePrintControl(ByVal e As IAsyncResult) As SavePrintControl.Response

        <OperationContract()>
        Function SaveNoticesAndQuestionnaires(ByVal request As SaveNoticesAndQuestionnaires.Request) As SaveNoticesAndQuestionnaires.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveNoticesAndQuestionnaires(ByVal request As SaveNoticesAndQuestionnaires.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveNoticesAndQuestionnaires(ByVal e As IAsyncResult) As SaveNoticesAndQuestionnaires.Response

        ''' <summary>
        ''' A client using the Begin form does not tie up its thread while the request is
        ''' outstanding. The service still receives the same ProcessUnprocessedPrinting operation
        ''' either way.
        ''' </summary>
        <OperationContract()>
        Function ProcessUnprocessedPrinting(ByVal request As ProcessUnprocessedPrinting.Request) As ProcessUnprocessedPrinting.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessUnprocessedPrinting(ByVal request As ProcessUnprocessedPrinting.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndProcessUnprocessedPrinting(ByVal e As IAsyncResult) As ProcessUnprocessedPrinting.Response

        <OperationContract()>
        Function UpdatePrintExportStatus(ByVal request As UpdatePrintExportStatus.Request) As UpdatePrintExportStatus.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdatePrintExportStatus(ByVal request As UpdatePrintExportStatus.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndUpdatePrintExportStatus(ByVal e As IAsyncResult) As UpdatePrintExportStatus.Response

        <OperationContract()>
        Function UpdateViewedStatus(ByVal request As UpdateViewedStatus.Request) As UpdateViewedStatus.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateViewedStatus(ByVal request As UpdateViewedStatus.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndUpdateViewedStatus(ByVal e As IAsyncResult) As UpdateViewedStatus.Response

        <OperationContract()>
        Function GetPrintReportingData(ByVal request As GetPrintReportingData.Request) As GetPrintReportingData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetPrintReportingData(ByVal request As GetPrintReportingData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetPrintReportingData(ByVal e As IAsyncResult) As GetPrintReportingData.Response

        ''' <summary>
        ''' GetPolicyPrintDistribution reads and SavePolicyPrintDistribution writes, each with its
        ''' own asynchronous pair. The two calls share nothing at the contract level.
        ''' </summary>
        <OperationContract()>
        Function SavePolicyPrintDistribution(ByVal request As SavePolicyPrintDistribution.Request) As SavePolicyPrintDistribution.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSavePolicyPrintDistribution(ByVal request As SavePolicyPrintDistribution.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSavePolicyPrintDistribution(ByVal e As IAsyncResult) As SavePolicyPrintDistribution.Response

        <OperationContract()>
        Function GetPolicyPrintDistribution(ByVal request As GetPolicyPrintDistribution.Request) As GetPolicyPrintDistribution.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetPolicyPrintDistribution(ByVal request As GetPolicyPrintDistribution.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetPolicyPrintDistribution(ByVal e As IAsyncResult) As GetPolicyPrintDistribution.Response

        <OperationContract()>
        Function LoadEmailTemplate(ByVal request As LoadEmailTemplate.Request) As LoadEmailTemplate.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadEmailTemplate(ByVal request As LoadEmailTemplate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadEmailTemplate(ByVal e As IAsyncResult) As LoadEmailTemplate.Response

        <OperationContract()>
        Function LoadAllEmailTemplates(ByVal request As LoadAllEmailTemplates.Request) As LoadAllEmailTemplates.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllEmailTemplates(ByVal request As LoadAllEmailTemplates.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadAllEmailTemplates(ByVal e As IAsyncResult) As LoadAllEmailTemplates.Response

        <OperationContract()>
        Function SaveEmailTemplate(ByVal request As SaveEmailTemplate.Request) As SaveEmailTemplate.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveEmailTemplate(ByVal request As SaveEmailTemplate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveEmailTemplate(ByVal e As IAsyncResult) As SaveEmailTemplate.Response

        <OperationContract()>
        Function LoadFormsByFormCategory(ByVal request As LoadFormsByFormCategory.Request) As LoadFormsByFormCategory.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadFormsByFormCategory(ByVal request As LoadFormsByFormCategory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadFormsByFormCategory(ByVal e As IAsyncResult) As LoadFormsByFormCategory.Response

        ''' <summary>
        ''' From ImportPrintJobPDF onward, operations have no Begin/End pair. Clients built straight
        ''' from this interface get only blocking calls for them unless a proxy generator adds its
        ''' own asynchronous wrappers.
        ''' </summary>
        <OperationContract()>
        Function ImportPrintJobPDF(ByVal request As ImportPrintJobPDF.Request) As ImportPrintJobPDF.Response

        <OperationContract()>
        Function AttachAgencyForms(ByVal request As AttachAgencyForms.Request) As AttachAgencyForms.Response

        <OperationContract()>
        Function CreateAgencyPrintOutput(ByVal request As CreateAgencyPrintOutput.Request) As CreateAgencyPrintOutput.Response

        <OperationContract()>
        Function GetAgencyFormsByAgencyId(ByVal request As GetAgencyFormsByAgencyId.Request) As GetAgencyFormsByAgencyId.Response


        <OperationContract()>
        Function AddManualAgencyForm(ByVal request As AddManualAgencyForm.Request) As AddManualAgencyForm.Response

        ''' <summary>
        ''' The operation is exposed as SaveAgencyFormAdditionalInfoItems, while its messages come
        ''' from SaveAgencyFormAdditionalInformation. Clients call it by the method name, not by the
        ''' message class name.
        ''' </summary>
        <OperationContract()>
        Function SaveAgencyFormAdditionalInfoItems(ByVal request As SaveAgencyFormAdditionalInformation.Request) As SaveAgencyFormAdditionalInformation.Response

        <OperationContract()>
        Function DeleteAgencyManualForm(ByVal request As DeleteAgencyManualForm.Request) As DeleteAgencyManualForm.Response

        <OperationContract()>
        Function LoadAgencyPrintHistory(ByVal request As LoadAgencyPrintHistory.Request) As LoadAgencyPrintHistory.Response

        <OperationContract()>
        Function ReprintAgencyJob(ByVal request As ReprintAgencyJob.Request) As ReprintAgencyJob.Response

        ''' <summary>
        ''' This is the only operation in this interface declared as a Sub. It is not marked
        ''' IsOneWay, so it remains request-reply: the caller still waits for an empty reply and
        ''' still receives any fault the service raises.
        ''' </summary>
        <OperationContract()>
        Sub SetPrintFormSuppressionAndOutputType(ByVal request As SetPrintFormSuppressionAndOutputType.Request)

        <OperationContract()>
        Function PreviewForm(ByVal request As PreviewForm.Request) As PreviewForm.Response

        <OperationContract()>
        Function DeletePolicyFormFromPrintXML(ByVal request As DeletePolicyFormFromPrintXML.Request) As DeletePolicyFormFromPrintXML.Response


        <OperationContract()>
        Function UpdatePrintXMLStatus(ByVal request As UpdatePrintXMLStatus.Request) As UpdatePrintXMLStatus.Response


        <OperationContract()>
        Function LoadClaimPrintDistribution(ByVal request As LoadClaimPrintDistribution.Request) As LoadClaimPrintDistribution.Response

        ''' <summary>
        ''' This parameter is named Request with a capital R, unlike every other operation in this
        ''' interface. The parameter name is serialized in the wrapped body, so that casing is part
        ''' of the message clients must send.
        ''' </summary>
        <OperationContract()>
        Function SaveClaimPrintDistribution(ByVal Request As SaveClaimPrintDistribution.Request) As SaveClaimPrintDistribution.Response

        ''' <summary>
        ''' GetPrintProcess is synchronous only, like the agency and print XML operations above it.
        ''' Making it asynchronous means adding a BeginGetPrintProcess and EndGetPrintProcess pair
        ''' whose Request and Response match this method exactly.
        ''' </summary>
        <OperationContract()>
        Function GetPrintProcess(ByVal request As GetPrintProcess.Request) As GetPrintProcess.Response


    End Interface
End Namespace
