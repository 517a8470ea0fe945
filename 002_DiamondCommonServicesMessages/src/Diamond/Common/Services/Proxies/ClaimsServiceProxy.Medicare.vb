' Sends claims-service operations through the shared ProxyBase call path. These cover Medicare
' query and claim files, ISO claim search error files, reporting entity code configs, DC policies,
' claim lookup and validation, litigation personnel, DC tasks and scheduled payment cycles. Each
' blocking member passes its typed request to the inherited generic Execute along with its own
' method name, read at run time through reflection, and returns the typed response unchanged.
' Every Begin/End member exists only to satisfy IClaimsService, throws NotImplementedException and
' is hidden from editor completion, so only the blocking members do work. This part of the partial
' class declares no fields, so any state a call depends on belongs to ProxyBase.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.Reflection
Imports System.ServiceModel
Imports System.ServiceModel.Web

Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.ClaimsService

Namespace Global.Diamond.Common.Services.Proxies

    Partial Public Class ClaimsServiceProxy
        Inherits ProxyBase
        Implements IClaimsService

#Region "Feature Controls"

        ''' <summary>
        ''' The asynchronous members are kept for IClaimsService, and EditorBrowsable Never hides
        ''' them from IntelliSense for consumers. Code that names them directly still compiles and
        ''' can call them.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetFeatureStatus(ByVal request As GetFeatureStatus.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginGetFeatureStatus
            ' A Begin call fails at once with NotImplementedException, so the callback and state
            ' object are ignored, the callback is never invoked and no IAsyncResult reaches the
            ' caller.
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' Begin and End are linked only by the IAsyncResult one returns and the other accepts.
        ''' Since every Begin here throws first, no result from this proxy can ever be passed in.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetFeatureStatus(ByVal e As System.IAsyncResult) As GetFeatureStatus.Response Implements IClaimsService.EndGetFeatureStatus
            ' Throws whatever IAsyncResult is supplied, including Nothing, so an End call can
            ' never yield a GetFeatureStatus response from this class.
            Throw New NotImplementedException
        End Function

#End Region

#Region "Claim Search"

        ''' <summary>
        ''' Blocking call for the Medicare query results operation. The request is handed on without
        ''' inspection or null checks, so validating it is left to Execute and the service behind
        ''' it.
        ''' </summary>
        Public Function ProcessMedicareQueryResults(ByVal request As ProcessMedicareQueryResults.Request) As ProcessMedicareQueryResults.Response Implements IClaimsService.ProcessMedicareQueryResults
            ' Inside this member GetCurrentMethod.Name evaluates to "ProcessMedicareQueryResults",
            ' so the operation name always equals the method name. Renaming the method changes the
            ' string Execute receives without any compile error.
            Return Execute(Of ProcessMedicareQueryResults.Request, ProcessMedicareQueryResults.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' This pair follows the same hidden, throwing pattern as every other Begin/End pair in
        ''' this class. Callers that need to avoid blocking must wrap the synchronous member
        ''' themselves, for example in a task.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginProcessMedicareQueryResults(ByVal request As ProcessMedicareQueryResults.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginProcessMedicareQueryResults
            ' Throws before using any argument, so passing Nothing for the request gives the same
            ' NotImplementedException as a full request.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndProcessMedicareQueryResults(ByVal e As System.IAsyncResult) As ProcessMedicareQueryResults.Response Implements IClaimsService.EndProcessMedicareQueryResults
            ' Like every End member here, this one throws regardless of its input, so no response
            ' object is ever built on the asynchronous route.
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Shares the Execute path with ProcessMedicareQueryResults but uses its own request and
        ''' response types. Execute receives the name "ProcessMedicareQueryResultsStreamReader", so
        ''' the two operations remain distinct strings even though their names share a prefix.
        ''' </summary>
        Public Function ProcessMedicareQueryResultsStreamReader(ByVal request As ProcessMedicareQueryResultsStreamReader.Request) As ProcessMedicareQueryResultsStreamReader.Response Implements IClaimsService.ProcessMedicareQueryResultsStreamReader
            ' The second generic argument must be this member's declared return type, because
            ' Execute's result is returned as is. Changing one without the other breaks the build.
            Return Execute(Of ProcessMedicareQueryResultsStreamReader.Request, ProcessMedicareQueryResultsStreamReader.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginProcessMedicareQueryResultsStreamReader(ByVal request As ProcessMedicareQueryResultsStreamReader.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginProcessMedicareQueryResultsStreamReader
            ' Hidden from completion but still part of the public IClaimsService surface; an
            ' interface-typed caller reaching it gets NotImplementedException.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndProcessMedicareQueryResultsStreamReader(ByVal e As System.IAsyncResult) As ProcessMedicareQueryResultsStreamReader.Response Implements IClaimsService.EndProcessMedicareQueryResultsStreamReader
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Blocking call for the Medicare claim file results operation. The request passes straight
        ''' through, and any failure inside Execute reaches the caller, since nothing here catches
        ''' it.
        ''' </summary>
        Public Function ProcessMedicareClaimFileResults(ByVal request As ProcessMedicareClaimFileResults.Request) As ProcessMedicareClaimFileResults.Response Implements IClaimsService.ProcessMedicareClaimFileResults
            ' The reflected name here is "ProcessMedicareClaimFileResults", taken from the running
            ' method instead of a literal, so copying this line into another member picks up that
            ' member's name.
            Return Execute(Of ProcessMedicareClaimFileResults.Request, ProcessMedicareClaimFileResults.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginProcessMedicareClaimFileResults(ByVal request As ProcessMedicareClaimFileResults.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginProcessMedicareClaimFileResults
            ' Throws unconditionally; the request type matters only for satisfying the interface
            ' signature.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndProcessMedicareClaimFileResults(ByVal e As System.IAsyncResult) As ProcessMedicareClaimFileResults.Response Implements IClaimsService.EndProcessMedicareClaimFileResults
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' StreamReader counterpart of ProcessMedicareClaimFileResults. Both members funnel into
        ''' the same Execute and differ only in type arguments and reflected name.
        ''' </summary>
        Public Function ProcessMedicareClaimFileResultsStreamReader(ByVal request As ProcessMedicareClaimFileResultsStreamReader.Request) As ProcessMedicareClaimFileResultsStreamReader.Response Implements IClaimsService.ProcessMedicareClaimFileResultsStreamReader
            ' GetCurrentMethod.Name yields "ProcessMedicareClaimFileResultsStreamReader", which is
            ' the only value telling Execute which of the two similarly named claim-file
            ' operations is meant.
            Return Execute(Of ProcessMedicareClaimFileResultsStreamReader.Request, ProcessMedicareClaimFileResultsStreamReader.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginProcessMedicareClaimFileResultsStreamReader(ByVal request As ProcessMedicareClaimFileResultsStreamReader.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginProcessMedicareClaimFileResultsStreamReader
            ' Kept for IClaimsService only; any asynchronous call fails before the callback or
            ' state object is touched.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndProcessMedicareClaimFileResultsStreamReader(ByVal e As System.IAsyncResult) As ProcessMedicareClaimFileResultsStreamReader.Response Implements IClaimsService.EndProcessMedicareClaimFileResultsStreamReader
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Blocking call for the ISO claim search error file operation, following the same
        ''' request-in, response-out forwarding as the Medicare members above.
        ''' </summary>
        Public Function ProcessISOClaimSearchErrorFile(ByVal request As ProcessISOClaimSearchErrorFile.Request) As ProcessISOClaimSearchErrorFile.Response Implements IClaimsService.ProcessISOClaimSearchErrorFile
            ' Passes "ProcessISOClaimSearchErrorFile" as the operation name, so the casing of
            ' "ISO" in the method name is exactly what Execute sees.
            Return Execute(Of ProcessISOClaimSearchErrorFile.Request, ProcessISOClaimSearchErrorFile.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginProcessISOClaimSearchErrorFile(ByVal request As ProcessISOClaimSearchErrorFile.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginProcessISOClaimSearchErrorFile
            ' Throws NotImplementedException without looking at its arguments.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndProcessISOClaimSearchErrorFile(ByVal e As System.IAsyncResult) As ProcessISOClaimSearchErrorFile.Response Implements IClaimsService.EndProcessISOClaimSearchErrorFile
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' StreamReader form of the ISO error file operation, with its own request and response
        ''' types but the same forwarding path.
        ''' </summary>
        Public Function ProcessISOClaimSearchErrorFileStreamReader(ByVal request As ProcessISOClaimSearchErrorFileStreamReader.Request) As ProcessISOClaimSearchErrorFileStreamReader.Response Implements IClaimsService.ProcessISOClaimSearchErrorFileStreamReader
            ' The reflected name is "ProcessISOClaimSearchErrorFileStreamReader". Execute
            ' therefore gets a different string from the plain ISO member even though the generic
            ' call is otherwise identical.
            Return Execute(Of ProcessISOClaimSearchErrorFileStreamReader.Request, ProcessISOClaimSearchErrorFileStreamReader.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginProcessISOClaimSearchErrorFileStreamReader(ByVal request As ProcessISOClaimSearchErrorFileStreamReader.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginProcessISOClaimSearchErrorFileStreamReader
            ' Throwing stub, hidden from completion; an asynchronous caller must use the blocking
            ' member instead.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndProcessISOClaimSearchErrorFileStreamReader(ByVal e As System.IAsyncResult) As ProcessISOClaimSearchErrorFileStreamReader.Response Implements IClaimsService.EndProcessISOClaimSearchErrorFileStreamReader
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Blocking call for creating a Medicare TIN reference file. The response is whatever
        ''' Execute returns, with no post-processing in this class.
        ''' </summary>
        Public Function CreateMedicareTINReferenceFile(ByVal request As CreateMedicareTINReferenceFile.Request) As CreateMedicareTINReferenceFile.Response Implements IClaimsService.CreateMedicareTINReferenceFile
            ' Operation name passed is "CreateMedicareTINReferenceFile", derived from this
            ' member's own name at run time.
            Return Execute(Of CreateMedicareTINReferenceFile.Request, CreateMedicareTINReferenceFile.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginCreateMedicareTINReferenceFile(ByVal request As CreateMedicareTINReferenceFile.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginCreateMedicareTINReferenceFile
            ' Throws at once; no file work starts on the asynchronous route.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndCreateMedicareTINReferenceFile(ByVal e As System.IAsyncResult) As CreateMedicareTINReferenceFile.Response Implements IClaimsService.EndCreateMedicareTINReferenceFile
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Blocking call for creating a Medicare claim file, forwarding the request to Execute in
        ''' the same way as the other members in this region.
        ''' </summary>
        Public Function CreateMedicareClaimFile(ByVal request As CreateMedicareClaimFile.Request) As CreateMedicareClaimFile.Response Implements IClaimsService.CreateMedicareClaimFile
            ' GetCurrentMethod.Name gives "CreateMedicareClaimFile" here, so the reflected name
            ' and the interface member it implements share one spelling.
            Return Execute(Of CreateMedicareClaimFile.Request, CreateMedicareClaimFile.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginCreateMedicareClaimFile(ByVal request As CreateMedicareClaimFile.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginCreateMedicareClaimFile
            ' Throwing stub that exists only so the class satisfies IClaimsService.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndCreateMedicareClaimFile(ByVal e As System.IAsyncResult) As CreateMedicareClaimFile.Response Implements IClaimsService.EndCreateMedicareClaimFile
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Blocking call for creating a Medicare query file; the request and response types come
        ''' from the CreateMedicareQueryFile message classes.
        ''' </summary>
        Public Function CreateMedicareQueryFile(ByVal request As CreateMedicareQueryFile.Request) As CreateMedicareQueryFile.Response Implements IClaimsService.CreateMedicareQueryFile
            ' Execute receives "CreateMedicareQueryFile" together with the request; nothing else
            ' identifies the operation.
            Return Execute(Of CreateMedicareQueryFile.Request, CreateMedicareQueryFile.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginCreateMedicareQueryFile(ByVal request As CreateMedicareQueryFile.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginCreateMedicareQueryFile
            ' Throws before the callback can be scheduled, so no asynchronous completion ever
            ' happens.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndCreateMedicareQueryFile(ByVal e As System.IAsyncResult) As CreateMedicareQueryFile.Response Implements IClaimsService.EndCreateMedicareQueryFile
            Throw New NotImplementedException
        End Function

#End Region

#Region "Litigation Personnel"

        ''' <summary>
        ''' Blocking load of litigation personnel by type. Any filtering by type is carried inside
        ''' the request object, which this member forwards without reading.
        ''' </summary>
        Public Function LoadLitigationPersonnelByType(ByVal request As LoadLitigationPersonnelByType.Request) As LoadLitigationPersonnelByType.Response Implements IClaimsService.LoadLitigationPersonnelByType
            ' The operation name becomes "LoadLitigationPersonnelByType" through reflection on the
            ' running method.
            Return Execute(Of LoadLitigationPersonnelByType.Request, LoadLitigationPersonnelByType.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadLitigationPersonnelByType(ByVal request As LoadLitigationPersonnelByType.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadLitigationPersonnelByType
            ' Hidden throwing stub; callers needing this load must use the blocking member above.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadLitigationPersonnelByType(ByVal e As System.IAsyncResult) As LoadLitigationPersonnelByType.Response Implements IClaimsService.EndLoadLitigationPersonnelByType
            Throw New NotImplementedException
        End Function

#End Region

#Region "Medicare Responsible Reporting Entity Code Configs"

        ''' <summary>
        ''' Blocking load of Medicare responsible reporting entity code configs. The Load, Delete
        ''' and Save members in this region are independent calls with no ordering enforced here.
        ''' </summary>
        Public Function LoadMedicareResponsibleReportingEntityCodeConfigs(ByVal request As LoadMedicareResponsibleReportingEntityCodeConfigs.Request) As LoadMedicareResponsibleReportingEntityCodeConfigs.Response Implements IClaimsService.LoadMedicareResponsibleReportingEntityCodeConfigs
            ' Reflection supplies "LoadMedicareResponsibleReportingEntityCodeConfigs" as the name,
            ' which is long but passed as is, with no shortening.
            Return Execute(Of LoadMedicareResponsibleReportingEntityCodeConfigs.Request, LoadMedicareResponsibleReportingEntityCodeConfigs.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadMedicareResponsibleReportingEntityCodeConfigs(ByVal request As LoadMedicareResponsibleReportingEntityCodeConfigs.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadMedicareResponsibleReportingEntityCodeConfigs
            ' Throws unconditionally.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadMedicareResponsibleReportingEntityCodeConfigs(ByVal e As System.IAsyncResult) As LoadMedicareResponsibleReportingEntityCodeConfigs.Response Implements IClaimsService.EndLoadMedicareResponsibleReportingEntityCodeConfigs
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Blocking delete of one reporting entity code config. What gets deleted is decided by the
        ''' request contents, which this member does not check.
        ''' </summary>
        Public Function DeleteMedicareResponsibleReportingEntityCodeConfig(ByVal request As DeleteMedicareResponsibleReportingEntityCodeConfig.Request) As DeleteMedicareResponsibleReportingEntityCodeConfig.Response Implements IClaimsService.DeleteMedicareResponsibleReportingEntityCodeConfig
            ' The name passed is "DeleteMedicareResponsibleReportingEntityCodeConfig", singular
            ' "Config", unlike the plural load member.
            Return Execute(Of DeleteMedicareResponsibleReportingEntityCodeConfig.Request, DeleteMedicareResponsibleReportingEntityCodeConfig.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginDeleteMedicareResponsibleReportingEntityCodeConfig(ByVal request As DeleteMedicareResponsibleReportingEntityCodeConfig.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginDeleteMedicareResponsibleReportingEntityCodeConfig
            ' Asynchronous delete is not available; this member throws before any request reaches
            ' the service.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndDeleteMedicareResponsibleReportingEntityCodeConfig(ByVal e As System.IAsyncResult) As DeleteMedicareResponsibleReportingEntityCodeConfig.Response Implements IClaimsService.EndDeleteMedicareResponsibleReportingEntityCodeConfig
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Blocking save of a reporting entity code config. The response returned by Execute is
        ''' handed back unchanged.
        ''' </summary>
        Public Function SaveMedicareResponsibleReportingEntityCodeConfig(ByVal request As SaveMedicareResponsibleReportingEntityCodeConfig.Request) As SaveMedicareResponsibleReportingEntityCodeConfig.Response Implements IClaimsService.SaveMedicareResponsibleReportingEntityCodeConfig
            ' Passes "SaveMedicareResponsibleReportingEntityCodeConfig" so that Execute can tell
            ' it apart from the delete call, which uses the same request-forwarding shape.
            Return Execute(Of SaveMedicareResponsibleReportingEntityCodeConfig.Request, SaveMedicareResponsibleReportingEntityCodeConfig.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveMedicareResponsibleReportingEntityCodeConfig(ByVal request As SaveMedicareResponsibleReportingEntityCodeConfig.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginSaveMedicareResponsibleReportingEntityCodeConfig
            ' Throwing stub kept for the interface.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveMedicareResponsibleReportingEntityCodeConfig(ByVal e As System.IAsyncResult) As SaveMedicareResponsibleReportingEntityCodeConfig.Response Implements IClaimsService.EndSaveMedicareResponsibleReportingEntityCodeConfig
            Throw New NotImplementedException
        End Function

#End Region

#Region "DC Policies"

        ''' <summary>
        ''' Blocking call that creates a DC policy, forwarding the request through the shared
        ''' Execute path.
        ''' </summary>
        Public Function CreateDCPolicy(ByVal request As CreateDCPolicy.Request) As CreateDCPolicy.Response Implements IClaimsService.CreateDCPolicy
            ' Execute receives "CreateDCPolicy" as the operation name.
            Return Execute(Of CreateDCPolicy.Request, CreateDCPolicy.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginCreateDCPolicy(ByVal request As CreateDCPolicy.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginCreateDCPolicy
            ' Throws without touching the request or callback.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndCreateDCPolicy(ByVal e As System.IAsyncResult) As CreateDCPolicy.Response Implements IClaimsService.EndCreateDCPolicy
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Blocking save of a DC policy. CreateDCPolicy and SaveDCPolicy are separate operations,
        ''' and this class does not require one to run before the other.
        ''' </summary>
        Public Function SaveDCPolicy(ByVal request As SaveDCPolicy.Request) As SaveDCPolicy.Response Implements IClaimsService.SaveDCPolicy
            ' The reflected name is "SaveDCPolicy"; only the method name and type arguments differ
            ' from the create call.
            Return Execute(Of SaveDCPolicy.Request, SaveDCPolicy.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveDCPolicy(ByVal request As SaveDCPolicy.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginSaveDCPolicy
            ' Hidden stub that throws NotImplementedException.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveDCPolicy(ByVal e As System.IAsyncResult) As SaveDCPolicy.Response Implements IClaimsService.EndSaveDCPolicy
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Blocking call for the DC policy XML operation, with its own request and response message
        ''' types.
        ''' </summary>
        Public Function CreateDCPolicyXML(ByVal request As CreateDCPolicyXML.Request) As CreateDCPolicyXML.Response Implements IClaimsService.CreateDCPolicyXML
            ' GetCurrentMethod.Name yields "CreateDCPolicyXML", keeping the upper-case "XML"
            ' exactly as declared.
            Return Execute(Of CreateDCPolicyXML.Request, CreateDCPolicyXML.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginCreateDCPolicyXML(ByVal request As CreateDCPolicyXML.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginCreateDCPolicyXML
            ' Throws immediately on any input.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndCreateDCPolicyXML(ByVal e As System.IAsyncResult) As CreateDCPolicyXML.Response Implements IClaimsService.EndCreateDCPolicyXML
            Throw New NotImplementedException
        End Function

#End Region

#Region "Lookup Claim Information"

        ''' <summary>
        ''' Blocking lookup of a claim by external account number. The number travels inside the
        ''' request, and a failed lookup surfaces only through the response or an exception from
        ''' Execute.
        ''' </summary>
        Public Function FindClaimByExternalAccountNumber(ByVal request As FindClaimByExternalAccountNumber.Request) As FindClaimByExternalAccountNumber.Response Implements IClaimsService.FindClaimByExternalAccountNumber
            ' Passes "FindClaimByExternalAccountNumber" to Execute as the operation name.
            Return Execute(Of FindClaimByExternalAccountNumber.Request, FindClaimByExternalAccountNumber.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginFindClaimByExternalAccountNumber(ByVal request As FindClaimByExternalAccountNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginFindClaimByExternalAccountNumber
            ' Throwing stub hidden from completion.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndFindClaimByExternalAccountNumber(ByVal e As System.IAsyncResult) As FindClaimByExternalAccountNumber.Response Implements IClaimsService.EndFindClaimByExternalAccountNumber
            Throw New NotImplementedException
        End Function

#End Region

#Region "Diary Control Interface"
        ''' <summary>
        ''' Blocking call that sends a DC task. The parentheses after GetCurrentMethod on the next
        ''' line make no difference in Visual Basic; the name is the same.
        ''' </summary>
        Public Function SendDCTask(ByVal request As SendDCTask.Request) As SendDCTask.Response Implements IClaimsService.SendDCTask
            ' Reflection yields "SendDCTask" here, so this member goes through the same Execute
            ' call as the others despite the different call syntax.
            Return Execute(Of SendDCTask.Request, SendDCTask.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSendDCTask(ByVal request As SendDCTask.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginSendDCTask
            ' Throws before the task could be sent, so the asynchronous route never reaches the
            ' service.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSendDCTask(ByVal e As System.IAsyncResult) As SendDCTask.Response Implements IClaimsService.EndSendDCTask
            Throw New NotImplementedException
        End Function
#End Region

#Region "Common"

        ''' <summary>
        ''' Blocking lookup of a DC policy. The IAsyncResult and AsyncCallback types in its
        ''' asynchronous pair are written without the System prefix, which the implicit System
        ''' import resolves to the same types.
        ''' </summary>
        Public Function LookupDCPolicy(ByVal request As LookupDCPolicy.Request) As LookupDCPolicy.Response Implements IClaimsService.LookupDCPolicy
            ' Execute receives "LookupDCPolicy" as the name.
            Return Execute(Of LookupDCPolicy.Request, LookupDCPolicy.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLookupDCPolicy(ByVal request As LookupDCPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IClaimsService.BeginLookupDCPolicy
            ' Throws NotImplementedException whatever the request.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLookupDCPolicy(ByVal e As IAsyncResult) As LookupDCPolicy.Response Implements IClaimsService.EndLookupDCPolicy
            Throw New NotImplementedException
        End Function
        ''' <summary>
        ''' Blocking load for the policy system combo. The request passes through unchanged, like
        ''' every other blocking member.
        ''' </summary>
        Public Function LoadPolicySystemCombo(ByVal request As LoadPolicySystemCombo.Request) As LoadPolicySystemCombo.Response Implements IClaimsService.LoadPolicySystemCombo
            ' The name passed is "LoadPolicySystemCombo", taken from the running method.
            Return Execute(Of LoadPolicySystemCombo.Request, LoadPolicySystemCombo.Response)(request, MethodBase.GetCurrentMethod().Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadPolicySystemCombo(ByVal request As LoadPolicySystemCombo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadPolicySystemCombo
            ' Hidden stub that always throws.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadPolicySystemCombo(ByVal e As System.IAsyncResult) As LoadPolicySystemCombo.Response Implements IClaimsService.EndLoadPolicySystemCombo
            Throw New NotImplementedException
        End Function

#End Region

#Region "Claim Number"

        ''' <summary>
        ''' Blocking validation of a full claim number. Whether the number is valid is reported in
        ''' the response returned by Execute, not by any check in this class.
        ''' </summary>
        Public Function ValidateClaimNumber(ByVal request As ValidateClaimNumber.Request) As ValidateClaimNumber.Response Implements IClaimsService.ValidateClaimNumber
            ' Passes "ValidateClaimNumber" so Execute can tell it apart from the partial-number
            ' variant below.
            Return Execute(Of ValidateClaimNumber.Request, ValidateClaimNumber.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginValidateClaimNumber(ByVal request As ValidateClaimNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IClaimsService.BeginValidateClaimNumber
            ' Throws at once; asynchronous validation is not supported by this proxy.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndValidateClaimNumber(ByVal e As IAsyncResult) As ValidateClaimNumber.Response Implements IClaimsService.EndValidateClaimNumber
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Blocking validation of a partial claim number, identical in shape to ValidateClaimNumber
        ''' but with its own message types.
        ''' </summary>
        Public Function ValidatePartialClaimNumber(ByVal request As ValidatePartialClaimNumber.Request) As ValidatePartialClaimNumber.Response Implements IClaimsService.ValidatePartialClaimNumber
            ' Reflection yields "ValidatePartialClaimNumber", the only difference Execute sees
            ' beyond the request type.
            Return Execute(Of ValidatePartialClaimNumber.Request, ValidatePartialClaimNumber.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginValidatePartialClaimNumber(ByVal request As ValidatePartialClaimNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IClaimsService.BeginValidatePartialClaimNumber
            ' Throwing stub kept only for the interface.
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndValidatePartialClaimNumber(ByVal e As IAsyncResult) As ValidatePartialClaimNumber.Response Implements IClaimsService.EndValidatePartialClaimNumber
            Throw New NotImplementedException
        End Function

#End Region

#Region "Scheduled Payments"

        ''' <summary>
        ''' Blocking load of a scheduled payment cycle, forwarded through Execute like every other
        ''' operation in this class.
        ''' </summary>
        Public Function LoadScheduledPaymentCycle(ByVal request As LoadScheduledPaymentCycle.Request) As LoadScheduledPaymentCycle.Response Implements IClaimsService.LoadScheduledPaymentCycle
            ' The operation name given to Execute is "LoadScheduledPaymentCycle".
            Return Execute(Of LoadScheduledPaymentCycle.Request, LoadScheduledPaymentCycle.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadScheduledPaymentCycle(ByVal request As LoadScheduledPaymentCycle.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadScheduledPaymentCycle
            ' Throws before the callback or state object is used, so an asynchronous load of the
            ' payment cycle always fails.
            Throw New NotImplementedException
        End Function

#End Region

    End Class

End Namespace
