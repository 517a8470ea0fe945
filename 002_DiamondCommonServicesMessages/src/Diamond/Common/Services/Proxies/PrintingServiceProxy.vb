Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.PrintingService
Imports Diamond.Common.Services.Interfaces

Namespace Global.Diamond.Common.Services.Proxies


    ''' <summary>
    ''' Synchronous proxy for IPrintingService. Each operation method forwards its request and an
    ''' operation name to ProxyBase.Execute and returns the typed response as is. Only the
    ''' synchronous methods work; every Begin/End method throws NotImplementedException.
    ''' </summary>
    Public Class PrintingServiceProxy
        Inherits ProxyBase
        Implements IPrintingService


        ''' <summary>
        ''' ProxyBase calls this to resolve the target for a single operation. The three fixed names
        ''' are plain strings, so the compiler does not check a rename of the service type or its
        ''' namespace against them. methodName is passed through unchanged.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
            ' The three literals are the same for every operation in this class, so methodName is
            ' the only argument that tells one call from another at this point. The type argument
            ' IPrintingService fixes the contract used for resolution. Adding an operation to this
            ' proxy needs no change here, only a new forwarding method below.
            Return GetBusinessObjectInternal(Of IPrintingService)("PrintingService", "Diamond.Services", "Diamond.Services.PrintingService", methodName)
        End Function

        ''' <summary>
        ''' Both type arguments come from the ReceiveEvent message group. Execute's result is
        ''' returned directly as ReceiveEvent.Response, with no cast or check in this method. The
        ''' request is not tested for Nothing here, so a null request goes on to Execute unchanged
        ''' and whatever Execute does with it is what the caller sees.
        ''' </summary>
        Public Function ReceiveEvent(request As ReceiveEvent.Request) As ReceiveEvent.Response Implements IPrintingService.ReceiveEvent
            ' The operation name sent with every synchronous call is read by reflection from the
            ' enclosing method. Renaming any forwarding method here changes the string Execute
            ' receives even though the Implements clause still compiles. The same applies to every
            ' method below that calls GetCurrentMethod.
            Return Execute(Of ReceiveEvent.Request, ReceiveEvent.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Begin/End members exist only because IPrintingService declares them; they always throw.
        ''' EditorBrowsable(Never) keeps them out of IntelliSense, but it does not stop a compiled
        ''' call from reaching them.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginReceiveEvent(request As ReceiveEvent.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginReceiveEvent
            ' The exception is raised before any parameter is read. The callback is never invoked
            ' and the state passed as [object] is never kept, so code that waits for the callback
            ' to fire has to handle this NotImplementedException instead.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Calling End without a working Begin always throws. No IAsyncResult can come from this
        ''' class, so the End methods have nothing to complete.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndReceiveEvent(e As IAsyncResult) As ReceiveEvent.Response Implements IPrintingService.EndReceiveEvent
            ' e is never examined, so Nothing, an IAsyncResult from some other source, or any
            ' other value all end in the same NotImplementedException.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' For this method GetCurrentMethod().Name yields "LoadPrintHistory", which matches the
        ''' interface member in the Implements clause only because the two were written alike. VB
        ''' lets an implementing method carry a different name from the member it implements, and
        ''' the reflected string would then be the class method's name, not the interface member's.
        ''' </summary>
        Public Function LoadPrintHistory(request As LoadPrintHistory.Request) As LoadPrintHistory.Response Implements IPrintingService.LoadPrintHistory
            ' The reflection lookup runs on every call rather than being cached, so each forward
            ' does a MethodBase lookup before Execute is reached.
            Return Execute(Of LoadPrintHistory.Request, LoadPrintHistory.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The same shape as the ReceiveEvent pair: this Begin throws on entry, so no IAsyncResult
        ''' for LoadPrintHistory ever exists to hand to EndLoadPrintHistory.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadPrintHistory(request As LoadPrintHistory.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginLoadPrintHistory
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadPrintHistory(e As IAsyncResult) As LoadPrintHistory.Response Implements IPrintingService.EndLoadPrintHistory
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The type arguments are written out in full for each operation. When a neighbouring
        ''' method is copied to add a new one, both the Request and the Response group must be
        ''' replaced, or Execute receives the new method's name with the old message types.
        ''' </summary>
        Public Function LoadPolicyPrintDistributionHistory(request As LoadPolicyPrintDistributionHistory.Request) As LoadPolicyPrintDistributionHistory.Response Implements IPrintingService.LoadPolicyPrintDistributionHistory
            ' Passes "LoadPolicyPrintDistributionHistory" as the operation name.
            ' GetPolicyPrintDistribution and SavePolicyPrintDistribution further down forward
            ' under their own names, so each reaches Execute as a separate operation even though
            ' the names overlap.
            Return Execute(Of LoadPolicyPrintDistributionHistory.Request, LoadPolicyPrintDistributionHistory.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadPolicyPrintDistributionHistory(request As LoadPolicyPrintDistributionHistory.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginLoadPolicyPrintDistributionHistory
            ' No asynchronous path exists for this operation. A caller that must not block has to
            ' run the synchronous LoadPolicyPrintDistributionHistory on its own thread or task.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadPolicyPrintDistributionHistory(e As IAsyncResult) As LoadPolicyPrintDistributionHistory.Response Implements IPrintingService.EndLoadPolicyPrintDistributionHistory
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded under the name "LoadEmailQueueHistory". The request is neither copied nor
        ''' altered on the way to Execute.
        ''' </summary>
        Public Function LoadEmailQueueHistory(request As LoadEmailQueueHistory.Request) As LoadEmailQueueHistory.Response Implements IPrintingService.LoadEmailQueueHistory
            Return Execute(Of LoadEmailQueueHistory.Request, LoadEmailQueueHistory.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadEmailQueueHistory(request As LoadEmailQueueHistory.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginLoadEmailQueueHistory
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadEmailQueueHistory(e As IAsyncResult) As LoadEmailQueueHistory.Response Implements IPrintingService.EndLoadEmailQueueHistory
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The operation name sent is exactly "LoadEliosHistory", spelled and capitalised as the
        ''' method is, because it comes from reflection.
        ''' </summary>
        Public Function LoadEliosHistory(request As LoadEliosHistory.Request) As LoadEliosHistory.Response Implements IPrintingService.LoadEliosHistory
            Return Execute(Of LoadEliosHistory.Request, LoadEliosHistory.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadEliosHistory(request As LoadEliosHistory.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginLoadEliosHistory
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadEliosHistory(e As IAsyncResult) As LoadEliosHistory.Response Implements IPrintingService.EndLoadEliosHistory
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' No filtering happens in this class. The request is handed to Execute as received, and
        ''' the response comes back without inspection. "FilterPrintHistory" and "LoadPrintHistory"
        ''' are separate operation names, even though their message groups share a theme.
        ''' </summary>
        Public Function FilterPrintHistory(request As FilterPrintHistory.Request) As FilterPrintHistory.Response Implements IPrintingService.FilterPrintHistory
            Return Execute(Of FilterPrintHistory.Request, FilterPrintHistory.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginFilterPrintHistory(request As FilterPrintHistory.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginFilterPrintHistory
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndFilterPrintHistory(e As IAsyncResult) As FilterPrintHistory.Response Implements IPrintingService.EndFilterPrintHistory
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' "ReprintJob" is a different operation string from "ReprintAgencyJob" further down. The
        ''' two must not be swapped when requests are built, because each method forwards only its
        ''' own message types.
        ''' </summary>
        Public Function ReprintJob(request As ReprintJob.Request) As ReprintJob.Response Implements IPrintingService.ReprintJob
            Return Execute(Of ReprintJob.Request, ReprintJob.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginReprintJob(request As ReprintJob.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginReprintJob
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndReprintJob(e As IAsyncResult) As ReprintJob.Response Implements IPrintingService.EndReprintJob
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded as "ReprintPolicyPackage". Like its neighbours, this method makes exactly one
        ''' Execute call and returns that result.
        ''' </summary>
        Public Function ReprintPolicyPackage(request As ReprintPolicyPackage.Request) As ReprintPolicyPackage.Response Implements IPrintingService.ReprintPolicyPackage
            Return Execute(Of ReprintPolicyPackage.Request, ReprintPolicyPackage.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginReprintPolicyPackage(request As ReprintPolicyPackage.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginReprintPolicyPackage
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndReprintPolicyPackage(e As IAsyncResult) As ReprintPolicyPackage.Response Implements IPrintingService.EndReprintPolicyPackage
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' This method makes a single Execute call and does not retry. Any exception raised by
        ''' Execute passes straight to the caller, and a second call to ResendEmail issues a second
        ''' Execute.
        ''' </summary>
        Public Function ResendEmail(request As ResendEmail.Request) As ResendEmail.Response Implements IPrintingService.ResendEmail
            Return Execute(Of ResendEmail.Request, ResendEmail.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginResendEmail(request As ResendEmail.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginResendEmail
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndResendEmail(e As IAsyncResult) As ResendEmail.Response Implements IPrintingService.EndResendEmail
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded as "SavePrintControl", with the response returned as is.
        ''' </summary>
        Public Function SavePrintControl(request As SavePrintControl.Request) As SavePrintControl.Response Implements IPrintingService.SavePrintControl
            Return Execute(Of SavePrintControl.Request, SavePrintControl.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSavePrintControl(request As SavePrintControl.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginSavePrintControl
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSavePrintControl(e As IAsyncResult) As SavePrintControl.Response Implements IPrintingService.EndSavePrintControl
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded as "SaveNoticesAndQuestionnaires". The plural wording of the message group is
        ''' matched exactly by the method name, so the reflected string and the type names agree.
        ''' </summary>
        Public Function SaveNoticesAndQuestionnaires(request As SaveNoticesAndQuestionnaires.Request) As SaveNoticesAndQuestionnaires.Response Implements IPrintingService.SaveNoticesAndQuestionnaires
            Return Execute(Of SaveNoticesAndQuestionnaires.Request, SaveNoticesAndQuestionnaires.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSaveNoticesAndQuestionnaires(request As SaveNoticesAndQuestionnaires.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginSaveNoticesAndQuestionnaires
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveNoticesAndQuestionnaires(e As IAsyncResult) As SaveNoticesAndQuestionnaires.Response Implements IPrintingService.EndSaveNoticesAndQuestionnaires
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded as "ProcessUnprocessedPrinting". The call blocks until Execute returns,
        ''' because there is no working asynchronous variant.
        ''' </summary>
        Public Function ProcessUnprocessedPrinting(request As ProcessUnprocessedPrinting.Request) As ProcessUnprocessedPrinting.Response Implements IPrintingService.ProcessUnprocessedPrinting
            Return Execute(Of ProcessUnprocessedPrinting.Request, ProcessUnprocessedPrinting.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginProcessUnprocessedPrinting(request As ProcessUnprocessedPrinting.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginProcessUnprocessedPrinting
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndProcessUnprocessedPrinting(e As IAsyncResult) As ProcessUnprocessedPrinting.Response Implements IPrintingService.EndProcessUnprocessedPrinting
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' "UpdatePrintExportStatus", "UpdateViewedStatus" and "UpdatePrintXMLStatus" are three
        ''' distinct operation strings. Each status update goes through its own message group and is
        ''' never merged here.
        ''' </summary>
        Public Function UpdatePrintExportStatus(request As UpdatePrintExportStatus.Request) As UpdatePrintExportStatus.Response Implements IPrintingService.UpdatePrintExportStatus
            Return Execute(Of UpdatePrintExportStatus.Request, UpdatePrintExportStatus.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginUpdatePrintExportStatus(request As UpdatePrintExportStatus.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginUpdatePrintExportStatus
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndUpdatePrintExportStatus(e As IAsyncResult) As UpdatePrintExportStatus.Response Implements IPrintingService.EndUpdatePrintExportStatus
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded as "UpdateViewedStatus", with the request passed through unchanged.
        ''' </summary>
        Public Function UpdateViewedStatus(request As UpdateViewedStatus.Request) As UpdateViewedStatus.Response Implements IPrintingService.UpdateViewedStatus
            Return Execute(Of UpdateViewedStatus.Request, UpdateViewedStatus.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginUpdateViewedStatus(request As UpdateViewedStatus.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginUpdateViewedStatus
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndUpdateViewedStatus(e As IAsyncResult) As UpdateViewedStatus.Response Implements IPrintingService.EndUpdateViewedStatus
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded as "GetPrintReportingData". The response type is fixed by the second type
        ''' argument and returned without conversion.
        ''' </summary>
        Public Function GetPrintReportingData(request As GetPrintReportingData.Request) As GetPrintReportingData.Response Implements IPrintingService.GetPrintReportingData
            Return Execute(Of GetPrintReportingData.Request, GetPrintReportingData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetPrintReportingData(request As GetPrintReportingData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginGetPrintReportingData
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetPrintReportingData(e As IAsyncResult) As GetPrintReportingData.Response Implements IPrintingService.EndGetPrintReportingData
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Policy distribution is read through "GetPolicyPrintDistribution" and written through
        ''' "SavePolicyPrintDistribution". The claim-level pair further down uses Load rather than
        ''' Get, so the verbs differ between the two families.
        ''' </summary>
        Public Function GetPolicyPrintDistribution(request As GetPolicyPrintDistribution.Request) As GetPolicyPrintDistribution.Response Implements IPrintingService.GetPolicyPrintDistribution
            Return Execute(Of GetPolicyPrintDistribution.Request, GetPolicyPrintDistribution.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetPolicyPrintDistribution(request As GetPolicyPrintDistribution.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginGetPolicyPrintDistribution
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetPolicyPrintDistribution(e As IAsyncResult) As GetPolicyPrintDistribution.Response Implements IPrintingService.EndGetPolicyPrintDistribution
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded as "SavePolicyPrintDistribution". Nothing here checks the response for
        ''' success, so the caller must inspect it.
        ''' </summary>
        Public Function SavePolicyPrintDistribution(request As SavePolicyPrintDistribution.Request) As SavePolicyPrintDistribution.Response Implements IPrintingService.SavePolicyPrintDistribution
            Return Execute(Of SavePolicyPrintDistribution.Request, SavePolicyPrintDistribution.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSavePolicyPrintDistribution(request As SavePolicyPrintDistribution.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginSavePolicyPrintDistribution
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSavePolicyPrintDistribution(e As IAsyncResult) As SavePolicyPrintDistribution.Response Implements IPrintingService.EndSavePolicyPrintDistribution
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded as "LoadEmailTemplate", which loads one template. "LoadAllEmailTemplates"
        ''' below is a separate operation with its own message group.
        ''' </summary>
        Public Function LoadEmailTemplate(request As LoadEmailTemplate.Request) As LoadEmailTemplate.Response Implements IPrintingService.LoadEmailTemplate
            Return Execute(Of LoadEmailTemplate.Request, LoadEmailTemplate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The e-mail template Begin/End pairs carry no EditorBrowsable(Never), so they appear in
        ''' IntelliSense. They still throw just like the hidden pairs, and callers must use the
        ''' synchronous method.
        ''' </summary>
        Public Function BeginLoadEmailTemplate(request As LoadEmailTemplate.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginLoadEmailTemplate
            ' Adding EditorBrowsable(Never) here would change only what editors list. The run-time
            ' behaviour of this member stays a throw on entry either way.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' As with every End in this class, the argument is ignored and the call cannot produce a
        ''' LoadEmailTemplate.Response.
        ''' </summary>
        Public Function EndLoadEmailTemplate(e As IAsyncResult) As LoadEmailTemplate.Response Implements IPrintingService.EndLoadEmailTemplate
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded as "SaveEmailTemplate". The save goes through the same Execute path as the
        ''' reads, with no separate handling for writes.
        ''' </summary>
        Public Function SaveEmailTemplate(request As SaveEmailTemplate.Request) As SaveEmailTemplate.Response Implements IPrintingService.SaveEmailTemplate
            Return Execute(Of SaveEmailTemplate.Request, SaveEmailTemplate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The SaveEmailTemplate and LoadAllEmailTemplates Begin/End members are also left visible
        ''' to editors, and they too throw on entry.
        ''' </summary>
        Public Function BeginSaveEmailTemplate(request As SaveEmailTemplate.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginSaveEmailTemplate
            Throw New NotImplementedException()
        End Function

        Public Function EndSaveEmailTemplate(e As IAsyncResult) As SaveEmailTemplate.Response Implements IPrintingService.EndSaveEmailTemplate
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded as "LoadAllEmailTemplates". Its request and response types differ from those
        ''' of LoadEmailTemplate, so the two cannot share a request object.
        ''' </summary>
        Public Function LoadAllEmailTemplates(request As LoadAllEmailTemplates.Request) As LoadAllEmailTemplates.Response Implements IPrintingService.LoadAllEmailTemplates
            Return Execute(Of LoadAllEmailTemplates.Request, LoadAllEmailTemplates.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        Public Function BeginLoadAllEmailTemplates(request As LoadAllEmailTemplates.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginLoadAllEmailTemplates
            Throw New NotImplementedException()
        End Function

        Public Function EndLoadAllEmailTemplates(e As IAsyncResult) As LoadAllEmailTemplates.Response Implements IPrintingService.EndLoadAllEmailTemplates
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwarded as "LoadFormsByFormCategory". Its Begin/End pair goes back to the hidden,
        ''' throwing pattern used by most of the operations above.
        ''' </summary>
        Public Function LoadFormsByFormCategory(request As LoadFormsByFormCategory.Request) As LoadFormsByFormCategory.Response Implements IPrintingService.LoadFormsByFormCategory
            Return Execute(Of LoadFormsByFormCategory.Request, LoadFormsByFormCategory.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadFormsByFormCategory(request As LoadFormsByFormCategory.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPrintingService.BeginLoadFormsByFormCategory
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadFormsByFormCategory(e As IAsyncResult) As LoadFormsByFormCategory.Response Implements IPrintingService.EndLoadFormsByFormCategory
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Shadows hides any member of the same name inherited from ProxyBase. A call made through
        ''' a ProxyBase-typed variable reaches the base member, and only calls through this class or
        ''' IPrintingService reach this method.
        ''' </summary>
        <OperationContract>
        Public Shadows Function ImportPrintJobPDF(request As ImportPrintJobPDF.Request) As ImportPrintJobPDF.Response Implements IPrintingService.ImportPrintJobPDF
            ' The operation name here is a fixed literal rather than taken from GetCurrentMethod,
            ' so renaming this method does not change what is passed to Execute. Keep the literal
            ' and the method name identical by hand. MyBase also binds to ProxyBase's Execute even
            ' if this class later overrides Execute, which the other methods here would pick up.
            Return MyBase.Execute(Of ImportPrintJobPDF.Request, ImportPrintJobPDF.Response)(request, "ImportPrintJobPDF")
        End Function

        ''' <summary>
        ''' The agency form operations below have no Begin/End pair. They share the same forwarding
        ''' pattern, with the operation name taken from each method's own name.
        ''' </summary>
        <OperationContract>
        Public Function AttachAgencyForms(request As AttachAgencyForms.Request) As AttachAgencyForms.Response Implements IPrintingService.AttachAgencyForms
            ' Forwarded as "AttachAgencyForms". The method name is taken from reflection even
            ' though OperationContract is present, so the attribute has no effect on the string
            ' passed.
            Return Execute(Of AttachAgencyForms.Request, AttachAgencyForms.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <OperationContract>
        Public Function CreateAgencyPrintOutput(request As CreateAgencyPrintOutput.Request) As CreateAgencyPrintOutput.Response Implements IPrintingService.CreateAgencyPrintOutput
            ' Forwarded as "CreateAgencyPrintOutput", with the response returned as Execute gives
            ' it.
            Return Execute(Of CreateAgencyPrintOutput.Request, CreateAgencyPrintOutput.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        <OperationContract>
        Public Function GetAgencyFormsByAgencyId(request As GetAgencyFormsByAgencyId.Request) As GetAgencyFormsByAgencyId.Response Implements IPrintingService.GetAgencyFormsByAgencyId
            ' Forwarded as "GetAgencyFormsByAgencyId". The final "Id" is capitalised exactly this
            ' way in the string Execute receives.
            Return Execute(Of GetAgencyFormsByAgencyId.Request, GetAgencyFormsByAgencyId.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        <OperationContract>
        Public Function AddManualAgencyForm(request As AddManualAgencyForm.Request) As AddManualAgencyForm.Response Implements IPrintingService.AddManualAgencyForm
            ' "AddManualAgencyForm" and "DeleteAgencyManualForm" put their words in different
            ' orders. Since both strings come from the method names, that difference is carried
            ' into the operation names as written.
            Return Execute(Of AddManualAgencyForm.Request, AddManualAgencyForm.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' The operation name passed on is the method name "SaveAgencyFormAdditionalInfoItems". It
        ''' is not the message type name SaveAgencyFormAdditionalInformation, so renaming either one
        ''' does not keep the two in step.
        ''' </summary>
        <OperationContract>
        Public Function SaveAgencyFormAdditionalInfoItems(ByVal request As SaveAgencyFormAdditionalInformation.Request) As SaveAgencyFormAdditionalInformation.Response Implements IPrintingService.SaveAgencyFormAdditionalInfoItems
            ' This is the only forwarding method in this class whose message group name differs
            ' from its own name. ByVal here changes nothing, because VB passes by value by default
            ' and the other methods behave the same way.
            Return Execute(Of SaveAgencyFormAdditionalInformation.Request, SaveAgencyFormAdditionalInformation.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        <OperationContract>
        Public Function DeleteAgencyManualForm(request As DeleteAgencyManualForm.Request) As DeleteAgencyManualForm.Response Implements IPrintingService.DeleteAgencyManualForm
            ' Forwarded as "DeleteAgencyManualForm". Note the word order, which differs from
            ' AddManualAgencyForm above.
            Return Execute(Of DeleteAgencyManualForm.Request, DeleteAgencyManualForm.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' No OperationContract attribute here, unlike its neighbours. The call still forwards
        ''' through Execute in the same way, with the name taken from the method.
        ''' </summary>
        Public Function LoadAgencyPrintHistory(request As LoadAgencyPrintHistory.Request) As LoadAgencyPrintHistory.Response Implements IPrintingService.LoadAgencyPrintHistory
            ' "LoadAgencyPrintHistory" is a different operation string from "LoadPrintHistory".
            ' The two use separate message groups and are never merged in this proxy.
            Return Execute(Of LoadAgencyPrintHistory.Request, LoadAgencyPrintHistory.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        Public Function ReprintAgencyJob(request As ReprintAgencyJob.Request) As ReprintAgencyJob.Response Implements IPrintingService.ReprintAgencyJob
            ' Like LoadAgencyPrintHistory, this method carries no OperationContract attribute. It
            ' forwards as "ReprintAgencyJob", which is distinct from "ReprintJob".
            Return Execute(Of ReprintAgencyJob.Request, ReprintAgencyJob.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This is a Sub, so the SetPrintFormSuppressionAndOutputType.Response produced by Execute
        ''' is dropped and callers see nothing of it. Any exception from Execute still reaches the
        ''' caller, because nothing here catches it.
        ''' </summary>
        Public Sub SetPrintFormSuppressionAndOutputType(request As SetPrintFormSuppressionAndOutputType.Request) Implements IPrintingService.SetPrintFormSuppressionAndOutputType
            ' Execute is called as a statement, which VB allows for functions. The Response type
            ' argument is still needed to complete Execute's generic signature, even though the
            ' value it produces is discarded.
            Execute(Of SetPrintFormSuppressionAndOutputType.Request, SetPrintFormSuppressionAndOutputType.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Sub

        ''' <summary>
        ''' Shadows hides a same-named ProxyBase member, as on ImportPrintJobPDF. Unlike that
        ''' method, the operation name here still comes from reflection, so it follows a rename.
        ''' </summary>
        <OperationContract>
        Public Shadows Function PreviewForm(request As PreviewForm.Request) As PreviewForm.Response Implements IPrintingService.PreviewForm
            ' Forwarded as "PreviewForm". The call goes through the ordinary Execute rather than
            ' MyBase.Execute, so an override of Execute in this class would apply here.
            Return Execute(Of PreviewForm.Request, PreviewForm.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The name that travels with the request is "DeletePolicyFormFromPrintXML", including its
        ''' exact capitalisation, since it comes from the method name.
        ''' </summary>
        <OperationContract>
        Public Function DeletePolicyFormFromPrintXML(request As DeletePolicyFormFromPrintXML.Request) As DeletePolicyFormFromPrintXML.Response Implements IPrintingService.DeletePolicyFormFromPrintXML
            ' Forwarded with the "XML" suffix in capitals, matching the message group name.
            Return Execute(Of DeletePolicyFormFromPrintXML.Request, DeletePolicyFormFromPrintXML.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <OperationContract>
        Public Function UpdatePrintXMLStatus(request As UpdatePrintXMLStatus.Request) As UpdatePrintXMLStatus.Response Implements IPrintingService.UpdatePrintXMLStatus
            ' "UpdatePrintXMLStatus" is a separate operation from "UpdatePrintExportStatus", and
            ' each carries its own request type.
            Return Execute(Of UpdatePrintXMLStatus.Request, UpdatePrintXMLStatus.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        <OperationContract>
        Public Function LoadClaimPrintDistribution(request As LoadClaimPrintDistribution.Request) As LoadClaimPrintDistribution.Response Implements IPrintingService.LoadClaimPrintDistribution
            ' Claim distribution is read with the verb Load, while the policy-level read above
            ' uses Get. The strings are "LoadClaimPrintDistribution" and
            ' "GetPolicyPrintDistribution".
            Return Execute(Of LoadClaimPrintDistribution.Request, LoadClaimPrintDistribution.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        <OperationContract>
        Public Function SaveClaimPrintDistribution(request As SaveClaimPrintDistribution.Request) As SaveClaimPrintDistribution.Response Implements IPrintingService.SaveClaimPrintDistribution
            ' Forwarded as "SaveClaimPrintDistribution". Nothing here checks the response, so the
            ' caller must examine it for the outcome.
            Return Execute(Of SaveClaimPrintDistribution.Request, SaveClaimPrintDistribution.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The last operation follows the same rule as the rest: the request is forwarded
        ''' unchanged, and the response from Execute is returned without inspection.
        ''' </summary>
        <OperationContract>
        Public Function GetPrintProcess(request As GetPrintProcess.Request) As GetPrintProcess.Response Implements IPrintingService.GetPrintProcess
            ' Forwarded as "GetPrintProcess". As in every forwarding method here, there is no
            ' try/catch, so a failure inside Execute reaches the caller unchanged.
            Return Execute(Of GetPrintProcess.Request, GetPrintProcess.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

    End Class
End Namespace
