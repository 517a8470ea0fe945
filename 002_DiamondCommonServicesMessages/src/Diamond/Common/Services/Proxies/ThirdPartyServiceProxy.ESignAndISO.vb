Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Interfaces

Namespace Global.Diamond.Common.Services.Proxies
    Partial Public Class ThirdPartyServiceProxy
        Inherits ProxyBase
        Implements IThirdPartyService

        ''' <summary>
        ''' Every member of this class follows one pattern. It passes the request and its own method
        ''' name to the inherited Execute, typed with this operation's Request and Response classes,
        ''' and returns whatever Execute gives back without changing it. Nothing here checks the
        ''' request, so a null request is passed on as is.
        ''' </summary>
        Public Function MitchellAppraisalEvent(request As Diamond.Common.Services.Messages.ThirdPartyService.MitchellAppraisalEvent.Request) As Diamond.Common.Services.Messages.ThirdPartyService.MitchellAppraisalEvent.Response Implements IThirdPartyService.MitchellAppraisalEvent
            ' The string argument is read by reflection on each call and is always the name of the
            ' method being run, here "MitchellAppraisalEvent". The Implements clause binds the
            ' method to the interface member whatever the method is called. Renaming the method
            ' therefore changes the string Execute receives while the interface binding stays the
            ' same. Keep each method name equal to the interface member it implements, as every
            ' member here does.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.MitchellAppraisalEvent.Request, Diamond.Common.Services.Messages.ThirdPartyService.MitchellAppraisalEvent.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' EditorBrowsableState.Never keeps this member out of code completion for projects that
        ''' reference the compiled assembly, while it stays public and callable. It is here because
        ''' the Implements clause must bind each member the interface declares, including this Begin
        ''' half of the appraisal-event pair. Removing it breaks the build for as long as the
        ''' interface still lists the member.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginMitchellAppraisalEvent(ByVal request As Diamond.Common.Services.Messages.ThirdPartyService.MitchellAppraisalEvent.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginMitchellAppraisalEvent
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The End half must return the same Response class that the synchronous appraisal-event
        ''' method returns. If that operation's message type changes, the Begin request parameter,
        ''' this return type and both Execute type arguments must change together, or the interface
        ''' binding no longer compiles.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndMitchellAppraisalEvent(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.ThirdPartyService.MitchellAppraisalEvent.Response Implements Interfaces.IThirdPartyService.EndMitchellAppraisalEvent
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The appraisal load and the appraisal event above share a name prefix but draw on
        ''' separate message namespaces. Neither can accept the other's request, and each hands its
        ''' own method name to Execute.
        ''' </summary>
        Public Function MitchellAppraisalLoad(request As Diamond.Common.Services.Messages.ThirdPartyService.MitchellAppraisalLoad.Request) As Diamond.Common.Services.Messages.ThirdPartyService.MitchellAppraisalLoad.Response Implements IThirdPartyService.MitchellAppraisalLoad
            ' To add an operation by copying a member, change the method name, both type
            ' arguments, the parameter and return types, and the Implements clause. The body needs
            ' no string edit, because the name comes from the method itself.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.MitchellAppraisalLoad.Request, Diamond.Common.Services.Messages.ThirdPartyService.MitchellAppraisalLoad.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The bracketed [object] escapes the reserved word Object so it can serve as a parameter
        ''' name. Visual Basic matches interface members through the Implements clause by signature,
        ''' not by parameter names, so renaming request, callback or [object] here leaves the
        ''' binding intact.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginMitchellAppraisalLoad(ByVal request As Diamond.Common.Services.Messages.ThirdPartyService.MitchellAppraisalLoad.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginMitchellAppraisalLoad
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Because e is typed only as IAsyncResult, the compiler accepts any result object here,
        ''' including one produced for a different operation. Only the return type ties this End
        ''' member to the appraisal load.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndMitchellAppraisalLoad(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.ThirdPartyService.MitchellAppraisalLoad.Response Implements Interfaces.IThirdPartyService.EndMitchellAppraisalLoad
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Each invocation makes exactly one Execute call with one request object. Whatever journal
        ''' entries the request holds go over together in that single call, and a single Response
        ''' object comes back.
        ''' </summary>
        Public Function NetsuiteAddJournalEntries(request As Diamond.Common.Services.Messages.ThirdPartyService.NetsuiteAddJournalEntries.Request) As Diamond.Common.Services.Messages.ThirdPartyService.NetsuiteAddJournalEntries.Response Implements IThirdPartyService.NetsuiteAddJournalEntries
            ' The Request and Response type arguments must be the same classes as the parameter
            ' and return types. Execute is generic over both, and its result is returned directly
            ' as this method's declared type.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.NetsuiteAddJournalEntries.Request, Diamond.Common.Services.Messages.ThirdPartyService.NetsuiteAddJournalEntries.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The synchronous members name IThirdPartyService bare, while each hidden pair writes
        ''' Interfaces.IThirdPartyService. Both resolve to the same interface. The bare form works
        ''' through the Imports of Diamond.Common.Services.Interfaces, and the prefixed form works
        ''' because Interfaces is found as a namespace under Diamond.Common.Services, which encloses
        ''' Proxies.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginNetsuiteAddJournalEntries(ByVal request As Diamond.Common.Services.Messages.ThirdPartyService.NetsuiteAddJournalEntries.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginNetsuiteAddJournalEntries
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The End return type names the journal-entry Response, so it must be kept in step with
        ''' the synchronous method above whenever that message class is moved or renamed.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndNetsuiteAddJournalEntries(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.ThirdPartyService.NetsuiteAddJournalEntries.Response Implements Interfaces.IThirdPartyService.EndNetsuiteAddJournalEntries
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The report request and the PDF download below are separate operations, each with its own
        ''' request class. A report Response cannot be handed to the download method; the caller
        ''' must build a download Request from it first.
        ''' </summary>
        Public Function GetWeatherAnalyticsReport(request As Diamond.Common.Services.Messages.ThirdPartyService.GetWeatherAnalyticsReport.Request) As Diamond.Common.Services.Messages.ThirdPartyService.GetWeatherAnalyticsReport.Response Implements IThirdPartyService.GetWeatherAnalyticsReport
            ' GetCurrentMethod is evaluated inside this method, so the name it yields is
            ' GetWeatherAnalyticsReport. If the Execute call were moved into one shared helper,
            ' every operation would pass the helper's name instead, so the call has to stay in
            ' each member.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.GetWeatherAnalyticsReport.Request, Diamond.Common.Services.Messages.ThirdPartyService.GetWeatherAnalyticsReport.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' This Begin member keeps the same request type as the synchronous report method, so the
        ''' Implements clause can match the interface's Begin signature.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetWeatherAnalyticsReport(ByVal request As Diamond.Common.Services.Messages.ThirdPartyService.GetWeatherAnalyticsReport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginGetWeatherAnalyticsReport
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Its return type must stay the report Response so that it matches both the interface's
        ''' End signature and the synchronous method's result.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetWeatherAnalyticsReport(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.ThirdPartyService.GetWeatherAnalyticsReport.Response Implements Interfaces.IThirdPartyService.EndGetWeatherAnalyticsReport
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The result is the operation's own Response class rather than a byte array or stream. A
        ''' caller reads any PDF content it needs from that Response object once this method
        ''' returns.
        ''' </summary>
        Public Function DownloadWeatherAnalyticsPdfReport(request As Diamond.Common.Services.Messages.ThirdPartyService.DownloadWeatherAnalyticsPdfReport.Request) As Diamond.Common.Services.Messages.ThirdPartyService.DownloadWeatherAnalyticsPdfReport.Response Implements IThirdPartyService.DownloadWeatherAnalyticsPdfReport
            ' This method has the same shape as the report method above. Only the message types
            ' and the method name differ, so the two operations differ only in what Execute
            ' receives.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.DownloadWeatherAnalyticsPdfReport.Request, Diamond.Common.Services.Messages.ThirdPartyService.DownloadWeatherAnalyticsPdfReport.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The asynchronous pair for the PDF download carries the same request class as the
        ''' synchronous method. All three members must name the DownloadWeatherAnalyticsPdfReport
        ''' message namespace.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDownloadWeatherAnalyticsPdfReport(ByVal request As Diamond.Common.Services.Messages.ThirdPartyService.DownloadWeatherAnalyticsPdfReport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginDownloadWeatherAnalyticsPdfReport
            Throw New NotImplementedException()
        End Function

        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDownloadWeatherAnalyticsPdfReport(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.ThirdPartyService.DownloadWeatherAnalyticsPdfReport.Response Implements Interfaces.IThirdPartyService.EndDownloadWeatherAnalyticsPdfReport
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Policy lookup, policy load, workflow creation and policy search each map to one
        ''' interface member. A caller that looks a policy up and then loads it makes two separate
        ''' calls here, each a separate Execute with its own name. Nothing in these methods carries
        ''' a result from one call into the next.
        ''' </summary>
        Public Function IntegrationServicesLookupDCPolicy(request As Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesLookupDCPolicy.Request) As Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesLookupDCPolicy.Response Implements IThirdPartyService.IntegrationServicesLookupDCPolicy
            ' The two DCPolicy methods use separate message namespaces. A lookup request cannot be
            ' passed to the load method, and the reverse also fails to compile.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesLookupDCPolicy.Request, Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesLookupDCPolicy.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The Begin request parameter must stay the lookup Request, not the load Request, for the
        ''' binding to compile. Apart from that, it has the same shape as the other hidden pairs.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginIntegrationServicesLookupDCPolicy(ByVal request As Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesLookupDCPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginIntegrationServicesLookupDCPolicy
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End for the lookup returns the lookup Response. For that reason the lookup and load
        ''' pairs cannot share members, even though their shapes are identical.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndIntegrationServicesLookupDCPolicy(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesLookupDCPolicy.Response Implements Interfaces.IThirdPartyService.EndIntegrationServicesLookupDCPolicy
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The load shares the DCPolicy suffix with the lookup above, but here Execute receives
        ''' IntegrationServicesLoadDCPolicy, the full method name. The two operations therefore stay
        ''' distinct by name as well as by type.
        ''' </summary>
        Public Function IntegrationServicesLoadDCPolicy(request As Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesLoadDCPolicy.Request) As Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesLoadDCPolicy.Response Implements IThirdPartyService.IntegrationServicesLoadDCPolicy
            ' Both type arguments name the load namespace. Swapping either one for the lookup
            ' classes fails to compile, because the request parameter and the declared return type
            ' would no longer match them.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesLoadDCPolicy.Request, Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesLoadDCPolicy.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The load pair repeats the load Request and Response classes, which keeps all three load
        ''' members tied to one message namespace.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginIntegrationServicesLoadDCPolicy(ByVal request As Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesLoadDCPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginIntegrationServicesLoadDCPolicy
            Throw New NotImplementedException()
        End Function

        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndIntegrationServicesLoadDCPolicy(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesLoadDCPolicy.Response Implements Interfaces.IThirdPartyService.EndIntegrationServicesLoadDCPolicy
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Creating a workflow goes through the same single Execute call as a read. Nothing in this
        ''' method separates operations that change data from those that only read it, so any such
        ''' difference is carried only by the name string and the message classes.
        ''' </summary>
        Public Function IntegrationServicesCreateWorkflowForPolicy(request As Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesCreateWorkflowForPolicy.Request) As Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesCreateWorkflowForPolicy.Response Implements IThirdPartyService.IntegrationServicesCreateWorkflowForPolicy
            ' The name passed is IntegrationServicesCreateWorkflowForPolicy, the whole method name
            ' including its IntegrationServices prefix, which the message namespace also carries.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesCreateWorkflowForPolicy.Request, Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesCreateWorkflowForPolicy.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The workflow-creation pair is hidden from code completion in the same way, and its Begin
        ''' request must remain the create-workflow Request class.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginIntegrationServicesCreateWorkflowForPolicy(ByVal request As Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesCreateWorkflowForPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginIntegrationServicesCreateWorkflowForPolicy
            Throw New NotImplementedException()
        End Function

        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndIntegrationServicesCreateWorkflowForPolicy(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesCreateWorkflowForPolicy.Response Implements Interfaces.IThirdPartyService.EndIntegrationServicesCreateWorkflowForPolicy
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The search takes one Request and returns one Response. Since the signature returns
        ''' exactly one object, any number of matches must come back inside that single Response.
        ''' </summary>
        Public Function IntegrationServicesPolicySearch(request As Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesPolicySearch.Request) As Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesPolicySearch.Response Implements IThirdPartyService.IntegrationServicesPolicySearch
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesPolicySearch.Request, Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesPolicySearch.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' AsyncCallback and the state object appear because the interface's Begin signature lists
        ''' them. Each Begin member in this class uses the same three-parameter shape.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginIntegrationServicesPolicySearch(ByVal request As Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesPolicySearch.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginIntegrationServicesPolicySearch
            Throw New NotImplementedException()
        End Function

        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndIntegrationServicesPolicySearch(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.ThirdPartyService.IntegrationServicesPolicySearch.Response Implements Interfaces.IThirdPartyService.EndIntegrationServicesPolicySearch
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' From this method through the history load, each operation has only its synchronous
        ''' member here, with no Begin or End beside it. Adding such a pair would also mean
        ''' declaring it on IThirdPartyService, since each Begin and End member in this class binds
        ''' through Implements.
        ''' </summary>
        Public Function LoadESign(request As Diamond.Common.Services.Messages.ThirdPartyService.ESign.Load.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ESign.Load.Response Implements IThirdPartyService.LoadESign
            ' Here the method name and the message type name differ. The types come from
            ' ESign.Load, but the string passed to Execute is "LoadESign". Renaming the method to
            ' match the type would change that string.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ESign.Load.Request, Diamond.Common.Services.Messages.ThirdPartyService.ESign.Load.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Load and save use the separate message namespaces ESign.Load and ESign.Save. The caller
        ''' must turn a loaded Response into a Save.Request before it can be sent back.
        ''' </summary>
        Public Function SaveESign(request As Diamond.Common.Services.Messages.ThirdPartyService.ESign.Save.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ESign.Save.Response Implements IThirdPartyService.SaveESign
            ' As with LoadESign, the message types sit in ESign.Save, while Execute receives
            ' "SaveESign".
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ESign.Save.Request, Diamond.Common.Services.Messages.ThirdPartyService.ESign.Save.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Login has its own message types like every other member. This method stores nothing from
        ''' its Response for later envelope calls, so the caller must put any value those calls need
        ''' into their own requests.
        ''' </summary>
        Public Function LoginESign(request As Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Login.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Login.Response Implements IThirdPartyService.LoginESign
            ' The message types sit in ESign.API.Login, but the name passed is "LoginESign". The
            ' API segment of the namespace never appears in the string.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Login.Request, Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Login.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function CreateAndSendEnvelope(request As Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.CreateAndSendEnvelope.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.CreateAndSendEnvelope.Response Implements IThirdPartyService.CreateAndSendEnvelope
            ' The envelope methods take their types from the ESign.API namespace, while the load,
            ' save, vendor, tab and history methods use ESign directly. Copying between the two
            ' groups means changing the namespace path as well.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.CreateAndSendEnvelope.Request, Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.CreateAndSendEnvelope.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Status, void and resend each take a separate request class from ESign.API. These methods
        ''' share no state, so each request must carry whatever its operation needs.
        ''' </summary>
        Public Function GetEnvelopeStatus(request As Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.GetEnvelopeStatus.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.GetEnvelopeStatus.Response Implements IThirdPartyService.GetEnvelopeStatus
            ' GetEnvelopeStatus is passed to Execute. Unlike LoginESign, this name contains no
            ' ESign, so the strings in this group do not share a common marker.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.GetEnvelopeStatus.Request, Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.GetEnvelopeStatus.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Voiding uses the same Execute call shape as reading the status. This method adds no
        ''' confirmation step and does not check the envelope's state before passing the request on.
        ''' </summary>
        Public Function VoidEnvelope(request As Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.VoidEnvelope.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.VoidEnvelope.Response Implements IThirdPartyService.VoidEnvelope
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.VoidEnvelope.Request, Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.VoidEnvelope.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Here the string passed to Execute, GetESignSourceDocument, matches the last segment of
        ''' its message namespace ESign.API.GetESignSourceDocument. The names of LoadESign and
        ''' GetESignVendor do not match their namespaces in this way.
        ''' </summary>
        Public Function GetESignSourceDocument(request As Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.GetESignSourceDocument.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.GetESignSourceDocument.Response Implements IThirdPartyService.GetESignSourceDocument
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.GetESignSourceDocument.Request, Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.GetESignSourceDocument.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function GetESignVendor(request As Diamond.Common.Services.Messages.ThirdPartyService.ESign.GetVendor.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ESign.GetVendor.Response Implements IThirdPartyService.GetESignVendor
            ' The types come from ESign.GetVendor, but the name passed is "GetESignVendor", not
            ' "GetVendor".
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ESign.GetVendor.Request, Diamond.Common.Services.Messages.ThirdPartyService.ESign.GetVendor.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The custom-tab load and save sit directly under ESign, like the vendor lookup. Their
        ''' method names equal the last namespace segment, so the string passed to Execute matches
        ''' the message namespace.
        ''' </summary>
        Public Function LoadDocuSignCustomTabs(request As Diamond.Common.Services.Messages.ThirdPartyService.ESign.LoadDocuSignCustomTabs.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ESign.LoadDocuSignCustomTabs.Response Implements IThirdPartyService.LoadDocuSignCustomTabs
            ' The load and save custom-tab methods use separate message types, so a loaded
            ' response cannot be passed straight back as a save request without building a
            ' SaveDocuSignCustomTabs.Request.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ESign.LoadDocuSignCustomTabs.Request, Diamond.Common.Services.Messages.ThirdPartyService.ESign.LoadDocuSignCustomTabs.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Saving the tabs returns its own Response class. A caller that wants the stored tabs
        ''' afterwards makes a separate load call.
        ''' </summary>
        Public Function SaveDocuSignCustomTabs(request As Diamond.Common.Services.Messages.ThirdPartyService.ESign.SaveDocuSignCustomTabs.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ESign.SaveDocuSignCustomTabs.Response Implements IThirdPartyService.SaveDocuSignCustomTabs
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ESign.SaveDocuSignCustomTabs.Request, Diamond.Common.Services.Messages.ThirdPartyService.ESign.SaveDocuSignCustomTabs.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Resend is separate from create-and-send and has its own ESign.API.ResendEnvelope types.
        ''' A resend never passes through the create path or uses its request class.
        ''' </summary>
        Public Function ResendEnvelope(request As Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.ResendEnvelope.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.ResendEnvelope.Response Implements IThirdPartyService.ResendEnvelope
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.ResendEnvelope.Request, Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.ResendEnvelope.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function LoadESignHistory(request As Diamond.Common.Services.Messages.ThirdPartyService.ESign.LoadESignHistory.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ESign.LoadESignHistory.Response Implements IThirdPartyService.LoadESignHistory
            ' The history load has its own message namespace, ESign.LoadESignHistory, which is
            ' separate from ESign.Load. The two calls use different types and different names.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ESign.LoadESignHistory.Request, Diamond.Common.Services.Messages.ThirdPartyService.ESign.LoadESignHistory.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The property and auto lookups use two message namespaces and two names. The process
        ''' method further down also deals with autos, but it has different types and a hidden Begin
        ''' and End pair, while these two lookups have neither.
        ''' </summary>
        Public Function APlusPropertyLookup(request As Diamond.Common.Services.Messages.ThirdPartyService.APlusPropertyLookup.Request) As Diamond.Common.Services.Messages.ThirdPartyService.APlusPropertyLookup.Response Implements IThirdPartyService.APlusPropertyLookup
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.APlusPropertyLookup.Request, Diamond.Common.Services.Messages.ThirdPartyService.APlusPropertyLookup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Visual Basic matches identifiers without regard to case, so a casing change such as
        ''' APlus to Aplus would still compile and bind. However, GetCurrentMethod returns the name
        ''' exactly as declared here, so the string Execute receives would change.
        ''' </summary>
        Public Function APlusAutoLookup(request As Diamond.Common.Services.Messages.ThirdPartyService.APlusAutoLookup.Request) As Diamond.Common.Services.Messages.ThirdPartyService.APlusAutoLookup.Response Implements IThirdPartyService.APlusAutoLookup
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.APlusAutoLookup.Request, Diamond.Common.Services.Messages.ThirdPartyService.APlusAutoLookup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' After the lookups, this is the first member to carry a hidden Begin and End pair again.
        ''' All three of its members must use the ProcessISOAplusAuto message classes.
        ''' </summary>
        Public Function ProcessISOAplusAuto(request As Diamond.Common.Services.Messages.ThirdPartyService.ProcessISOAplusAuto.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ProcessISOAplusAuto.Response Implements IThirdPartyService.ProcessISOAplusAuto
            ' Names with mixed casing, such as ProcessISOAplusAuto and APlusAutoLookup, must be
            ' kept exactly as written. The method name must match the interface member, and the
            ' string passed to Execute comes straight from it.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ProcessISOAplusAuto.Request, Diamond.Common.Services.Messages.ThirdPartyService.ProcessISOAplusAuto.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Begin for the auto process keeps the same request type as the synchronous method.
        ''' Changing one without the other breaks the Implements match.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginProcessISOAplusAuto(ByVal request As Diamond.Common.Services.Messages.ThirdPartyService.ProcessISOAplusAuto.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginProcessISOAplusAuto
            Throw New NotImplementedException()
        End Function

        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndProcessISOAplusAuto(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.ThirdPartyService.ProcessISOAplusAuto.Response Implements Interfaces.IThirdPartyService.EndProcessISOAplusAuto
            Throw New NotImplementedException()
        End Function

        Public Function ISOClaimSearchProcessResponse(request As Diamond.Common.Services.Messages.ThirdPartyService.ISOClaimSearchProcessResponse.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ISOClaimSearchProcessResponse.Response Implements IThirdPartyService.ISOClaimSearchProcessResponse
            ' The method name states that a response is processed, but a Request is still sent
            ' through Execute, as in every other member.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ISOClaimSearchProcessResponse.Request, Diamond.Common.Services.Messages.ThirdPartyService.ISOClaimSearchProcessResponse.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginISOClaimSearchProcessResponse(ByVal request As Diamond.Common.Services.Messages.ThirdPartyService.ISOClaimSearchProcessResponse.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginISOClaimSearchProcessResponse
            Throw New NotImplementedException()
        End Function

        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndISOClaimSearchProcessResponse(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.ThirdPartyService.ISOClaimSearchProcessResponse.Response Implements Interfaces.IThirdPartyService.EndISOClaimSearchProcessResponse
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The Passport coverage lookup and the coverage-verifier auto process below are two
        ''' separate operations with separate message namespaces. Only the first has Passport in its
        ''' name and therefore in its string.
        ''' </summary>
        Public Function ISOPassportCoverageVerifierLookup(request As Diamond.Common.Services.Messages.ThirdPartyService.ISOPassportCoverageVerifierLookup.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ISOPassportCoverageVerifierLookup.Response Implements IThirdPartyService.ISOPassportCoverageVerifierLookup
            ' Execute receives ISOPassportCoverageVerifierLookup. This class never merges a lookup
            ' and a process call into one call.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ISOPassportCoverageVerifierLookup.Request, Diamond.Common.Services.Messages.ThirdPartyService.ISOPassportCoverageVerifierLookup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The Passport coverage pair mirrors the synchronous lookup's request and response
        ''' classes, and both must change if that message namespace is renamed.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginISOPassportCoverageVerifierLookup(ByVal request As Diamond.Common.Services.Messages.ThirdPartyService.ISOPassportCoverageVerifierLookup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginISOPassportCoverageVerifierLookup
            Throw New NotImplementedException()
        End Function

        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndISOPassportCoverageVerifierLookup(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.ThirdPartyService.ISOPassportCoverageVerifierLookup.Response Implements Interfaces.IThirdPartyService.EndISOPassportCoverageVerifierLookup
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Processing uses the same Execute path as the lookup. Nothing here runs the lookup first,
        ''' so the caller decides whether to call each of the two and in what order.
        ''' </summary>
        Public Function ProcessISOCoverageVerifierAuto(request As Diamond.Common.Services.Messages.ThirdPartyService.ProcessISOCoverageVerifierAuto.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ProcessISOCoverageVerifierAuto.Response Implements IThirdPartyService.ProcessISOCoverageVerifierAuto
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ProcessISOCoverageVerifierAuto.Request, Diamond.Common.Services.Messages.ThirdPartyService.ProcessISOCoverageVerifierAuto.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginProcessISOCoverageVerifierAuto(ByVal request As Diamond.Common.Services.Messages.ThirdPartyService.ProcessISOCoverageVerifierAuto.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginProcessISOCoverageVerifierAuto
            Throw New NotImplementedException()
        End Function

        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndProcessISOCoverageVerifierAuto(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.ThirdPartyService.ProcessISOCoverageVerifierAuto.Response Implements Interfaces.IThirdPartyService.EndProcessISOCoverageVerifierAuto
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The undisclosed-driver report follows the same pattern and also has a hidden Begin and
        ''' End pair that shares its message namespace.
        ''' </summary>
        Public Function ISOPassportUndisclosedDriverReport(request As Diamond.Common.Services.Messages.ThirdPartyService.ISOPassportUndisclosedDriverReport.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ISOPassportUndisclosedDriverReport.Response Implements IThirdPartyService.ISOPassportUndisclosedDriverReport
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ISOPassportUndisclosedDriverReport.Request, Diamond.Common.Services.Messages.ThirdPartyService.ISOPassportUndisclosedDriverReport.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Begin for the undisclosed-driver report takes the report's own Request. The bracketed
        ''' [object] is the same escaped state parameter seen in every Begin member.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginISOPassportUndisclosedDriverReport(ByVal request As Diamond.Common.Services.Messages.ThirdPartyService.ISOPassportUndisclosedDriverReport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginISOPassportUndisclosedDriverReport
            Throw New NotImplementedException()
        End Function

        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndISOPassportUndisclosedDriverReport(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.ThirdPartyService.ISOPassportUndisclosedDriverReport.Response Implements Interfaces.IThirdPartyService.EndISOPassportUndisclosedDriverReport
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The two order methods below and the research-mode order have only synchronous members
        ''' here. Each makes one Execute call per invocation, so calling one twice sends two
        ''' separate requests.
        ''' </summary>
        Public Function OrderAutoCheckVHR(request As Diamond.Common.Services.Messages.ThirdPartyService.OrderAutoCheckVHR.Request) As Diamond.Common.Services.Messages.ThirdPartyService.OrderAutoCheckVHR.Response Implements IThirdPartyService.OrderAutoCheckVHR
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.OrderAutoCheckVHR.Request, Diamond.Common.Services.Messages.ThirdPartyService.OrderAutoCheckVHR.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function OrderCoreLogic(request As Diamond.Common.Services.Messages.ThirdPartyService.OrderCoreLogic.Request) As Diamond.Common.Services.Messages.ThirdPartyService.OrderCoreLogic.Response Implements IThirdPartyService.OrderCoreLogic
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.OrderCoreLogic.Request, Diamond.Common.Services.Messages.ThirdPartyService.OrderCoreLogic.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        Public Function OrderCoreLogicResearchMode(request As Diamond.Common.Services.Messages.ThirdPartyService.OrderCoreLogicResearchMode.Request) As Diamond.Common.Services.Messages.ThirdPartyService.OrderCoreLogicResearchMode.Response Implements IThirdPartyService.OrderCoreLogicResearchMode
            ' The research-mode order has its own message types and name, so it never shares a
            ' call path with OrderCoreLogic in this class.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.OrderCoreLogicResearchMode.Request, Diamond.Common.Services.Messages.ThirdPartyService.OrderCoreLogicResearchMode.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' This load and the two members below it have no Begin or End pair here. Wording such as
        ''' Load or Import in their names does not change how the call is made, which is always the
        ''' same single Execute call.
        ''' </summary>
        Public Function LoadPPCBCEGInformation(request As Diamond.Common.Services.Messages.ThirdPartyService.LoadPPCBCEGInformation.Request) As Diamond.Common.Services.Messages.ThirdPartyService.LoadPPCBCEGInformation.Response Implements IThirdPartyService.LoadPPCBCEGInformation
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.LoadPPCBCEGInformation.Request, Diamond.Common.Services.Messages.ThirdPartyService.LoadPPCBCEGInformation.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The address-verification transmissions and the transmissions load at the end use
        ''' separate message namespaces. Results from one cannot be passed where the other's types
        ''' are expected.
        ''' </summary>
        Public Function LoadAddressVerificationTransmissions(request As Diamond.Common.Services.Messages.ThirdPartyService.LoadAddressVerificationTransmissions.Request) As Diamond.Common.Services.Messages.ThirdPartyService.LoadAddressVerificationTransmissions.Response Implements IThirdPartyService.LoadAddressVerificationTransmissions
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.LoadAddressVerificationTransmissions.Request, Diamond.Common.Services.Messages.ThirdPartyService.LoadAddressVerificationTransmissions.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The import is made through the same single Execute call as the reads around it. This
        ''' method has no separate flow for bulk data.
        ''' </summary>
        Public Function ProtectionClassImport(request As Diamond.Common.Services.Messages.ThirdPartyService.ProtectionClassImport.Request) As Diamond.Common.Services.Messages.ThirdPartyService.ProtectionClassImport.Response Implements IThirdPartyService.ProtectionClassImport
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.ProtectionClassImport.Request, Diamond.Common.Services.Messages.ThirdPartyService.ProtectionClassImport.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Unlike the address-verification load above it, this transmissions load has a hidden
        ''' Begin and End pair.
        ''' </summary>
        Public Function LoadISOTransmissions(request As Diamond.Common.Services.Messages.ThirdPartyService.LoadISOTransmissions.Request) As Diamond.Common.Services.Messages.ThirdPartyService.LoadISOTransmissions.Response Implements IThirdPartyService.LoadISOTransmissions
            ' This is the last member of this part of the partial class. Other parts may add
            ' further members, and those are not bound by the pattern above.
            Return Execute(Of Diamond.Common.Services.Messages.ThirdPartyService.LoadISOTransmissions.Request, Diamond.Common.Services.Messages.ThirdPartyService.LoadISOTransmissions.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The last pair binds to BeginLoadISOTransmissions and EndLoadISOTransmissions. Like the
        ''' synchronous method, both name the LoadISOTransmissions message classes.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadISOTransmissions(ByVal request As Diamond.Common.Services.Messages.ThirdPartyService.LoadISOTransmissions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IThirdPartyService.BeginLoadISOTransmissions
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End for the transmissions load returns LoadISOTransmissions.Response, the same class the
        ''' synchronous method above returns. This keeps the interface's synchronous and
        ''' asynchronous halves in step.
        ''' </summary>
        <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadISOTransmissions(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.ThirdPartyService.LoadISOTransmissions.Response Implements Interfaces.IThirdPartyService.EndLoadISOTransmissions
            Throw New NotImplementedException()
        End Function

    End Class


End Namespace
