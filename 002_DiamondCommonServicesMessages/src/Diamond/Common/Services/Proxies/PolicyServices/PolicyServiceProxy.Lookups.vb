Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Messages.PolicyService

Namespace Global.Diamond.Common.Services.Proxies.PolicyServices
    Partial Public Class PolicyServiceProxy
        Inherits ProxyBase
        Implements Interfaces.IPolicyService

#Region "Public Methods"
        '****************************************************************************************************
        Public Function PromoteQuoteToPending(ByVal request As PromoteQuoteToPending.Request) As PromoteQuoteToPending.Response _
        Implements Interfaces.IPolicyService.PromoteQuoteToPending

            ' Each synchronous method here forwards through Execute and passes its own name, read
            ' by reflection, as the operation name. Renaming a method therefore changes the
            ' operation it asks for, so each method name must stay equal to the matching back-end
            ' operation. The two type arguments must be the Request and Response types of that
            ' same operation.
            Return Execute(Of PromoteQuoteToPending.Request, PromoteQuoteToPending.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginPromoteQuoteToPending(ByVal request As PromoteQuoteToPending.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements Interfaces.IPolicyService.BeginPromoteQuoteToPending

            ' This Begin form raises NotImplementedException at once, before the request, callback
            ' or state object is read. The callback is therefore never invoked, and no request
            ' reaches Execute. Callers that need this operation use the synchronous
            ' PromoteQuoteToPending above.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndPromoteQuoteToPending(ByVal e As System.IAsyncResult) As PromoteQuoteToPending.Response _
        Implements Interfaces.IPolicyService.EndPromoteQuoteToPending

            ' No IAsyncResult made by this proxy can reach here, because the matching Begin form
            ' throws first. Any argument, including Nothing, ends in NotImplementedException.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function SaveClient(ByVal request As SaveClient.Request) As SaveClient.Response _
        Implements Interfaces.IPolicyService.SaveClient

            ' Only the non-WCF path changes the request. When UseWCF is True the request goes to
            ' Execute exactly as the caller built it, and the surrogate named below handles
            ' ClientId during transport. On this path request.RequestData and its PolicyImage must
            ' not be Nothing, or a NullReferenceException is raised before anything is sent.
            If [ProxyUtility].UseWCF = False Then
                ' HACK
                ' System.Runtime.Serialization.IDataContractSurrogate causes an empty ClientId to be changed to null, so throwing
                ' the PolicyImage through the serialization machinery to get the same effect.
                Dim ClientXml = request.RequestData.PolicyImage.ToDataContractXML(False)
                ' The caller's PolicyImage is replaced here by a new object rebuilt from XML.
                ' After the call, the caller's request holds that new object, not the one it
                ' passed in. Changes made later to the old image reference are not part of what
                ' was sent.
                request.RequestData.PolicyImage = Objects.InsObject.FromDataContract(Of Objects.Policy.Image)(ClientXml)
            End If

            ' Whichever path ran above, the operation name sent is "SaveClient". Over WCF, no
            ' local copy of the image is made.
            Return Execute(Of SaveClient.Request, SaveClient.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginSaveClient(ByVal request As SaveClient.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements Interfaces.IPolicyService.BeginSaveClient

            ' The asynchronous route skips everything the synchronous SaveClient does: there is no
            ' XML round trip of PolicyImage and no Execute call. The throw comes before
            ' request.RequestData is touched, so even a Nothing request fails here with
            ' NotImplementedException rather than NullReferenceException.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndSaveClient(ByVal e As System.IAsyncResult) As SaveClient.Response _
        Implements Interfaces.IPolicyService.EndSaveClient

            ' A SaveClient.Response can come only from the synchronous SaveClient. This End form
            ' throws whatever IAsyncResult it is handed.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function Tiering(ByVal request As Tiering.Request) As Tiering.Response _
        Implements Interfaces.IPolicyService.Tiering

            ' Pass-through calls like this one do no checks of their own. A Nothing request, or
            ' one with missing data, reaches Execute as it is.
            Return Execute(Of Tiering.Request, Tiering.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginTiering(ByVal request As Tiering.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements Interfaces.IPolicyService.BeginTiering

            ' The Tiering request is never forwarded from here, and the call stops at this
            ' exception. Code that moves to the Begin/End pattern therefore cannot reach the
            ' Tiering operation through this proxy.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndTiering(ByVal e As System.IAsyncResult) As Tiering.Response _
        Implements Interfaces.IPolicyService.EndTiering

            ' The IAsyncResult argument is ignored, and NotImplementedException is raised for
            ' every input.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function SaveTransRemark(ByVal request As SaveTransRemark.Request) As SaveTransRemark.Response _
Implements Interfaces.IPolicyService.SaveTransRemark

            ' Remarks are stored only by the back end. This method keeps nothing locally, so a
            ' failed call leaves no partial state on the client side.
            Return Execute(Of SaveTransRemark.Request, SaveTransRemark.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSaveTransRemark(ByVal request As SaveTransRemark.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
Implements Interfaces.IPolicyService.BeginSaveTransRemark

            ' Nothing is sent from this path, so no remark is stored on the back end when this
            ' exception is raised.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveTransRemark(ByVal e As System.IAsyncResult) As SaveTransRemark.Response _
Implements Interfaces.IPolicyService.EndSaveTransRemark


            ' Throws for any input. A SaveTransRemark.Response is only ever produced by the
            ' synchronous SaveTransRemark, which goes through Execute.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function LoadFutureEvents(ByVal request As LoadFutureEvents.Request) As LoadFutureEvents.Response _
        Implements Interfaces.IPolicyService.LoadFutureEvents

            ' Loading and deleting future events are separate operations with separate request
            ' types. A delete is never implied by a load.
            Return Execute(Of LoadFutureEvents.Request, LoadFutureEvents.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginLoadFutureEvents(ByVal request As LoadFutureEvents.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements Interfaces.IPolicyService.BeginLoadFutureEvents

            ' The future-events load is not started here. The request, callback and state argument
            ' are all dropped when the exception is thrown.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadFutureEvents(ByVal e As System.IAsyncResult) As LoadFutureEvents.Response _
        Implements Interfaces.IPolicyService.EndLoadFutureEvents

            ' Raises NotImplementedException without reading its argument.
            ' LoadFutureEvents.Response values come only from the synchronous method above.
            Throw New NotImplementedException()
        End Function


        '****************************************************************************************************
        Public Function DeleteFutureEvents(ByVal request As DeleteFutureEvents.Request) As DeleteFutureEvents.Response _
        Implements Interfaces.IPolicyService.DeleteFutureEvents

            ' The request is sent as built. Any selection of which events to remove comes from the
            ' request contents, not from this proxy.
            Return Execute(Of DeleteFutureEvents.Request, DeleteFutureEvents.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginDeleteFutureEvents(ByVal request As DeleteFutureEvents.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements Interfaces.IPolicyService.BeginDeleteFutureEvents

            ' A delete request handed to this method is never sent. No future events are removed
            ' when this exception is raised, so a caller that catches it has changed nothing on
            ' the back end.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndDeleteFutureEvents(ByVal e As System.IAsyncResult) As DeleteFutureEvents.Response _
        Implements Interfaces.IPolicyService.EndDeleteFutureEvents

            ' Throws for every IAsyncResult, so code that expects this pair to complete a delete
            ' must call DeleteFutureEvents directly instead.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function QueryForPolicyNumber(ByVal request As QueryForPolicyNumber.Request) As QueryForPolicyNumber.Response _
        Implements Interfaces.IPolicyService.QueryForPolicyNumber

            ' The lookup itself happens on the back end. This proxy neither caches nor normalises
            ' the policy number it is given.
            Return Execute(Of QueryForPolicyNumber.Request, QueryForPolicyNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginQueryForPolicyNumber(ByVal request As QueryForPolicyNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements Interfaces.IPolicyService.BeginQueryForPolicyNumber

            ' The policy number lookup is not started, and the exception is raised before the
            ' request's contents are read.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndQueryForPolicyNumber(ByVal e As System.IAsyncResult) As QueryForPolicyNumber.Response _
        Implements Interfaces.IPolicyService.EndQueryForPolicyNumber

            ' Raises NotImplementedException whatever it is given. QueryForPolicyNumber.Response
            ' comes only from the synchronous method.
            Throw New NotImplementedException()
        End Function


        '****************************************************************************************************
        Public Function QueryForBillingAccountNumber(ByVal request As QueryForBillingAccountNumber.Request) As QueryForBillingAccountNumber.Response _
Implements Interfaces.IPolicyService.QueryForBillingAccountNumber

            ' Like the policy number lookup above, this is a direct pass-through. No billing
            ' account data is kept between calls.
            Return Execute(Of QueryForBillingAccountNumber.Request, QueryForBillingAccountNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginQueryForBillingAccountNumber(ByVal request As QueryForBillingAccountNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
Implements Interfaces.IPolicyService.BeginQueryForBillingAccountNumber

            ' The billing account lookup is never sent from here. The callback and state object
            ' are not stored, so nothing is left waiting after the throw.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndQueryForBillingAccountNumber(ByVal e As System.IAsyncResult) As QueryForBillingAccountNumber.Response _
Implements Interfaces.IPolicyService.EndQueryForBillingAccountNumber

            ' Throws without reading its argument. Only the synchronous
            ' QueryForBillingAccountNumber produces a response.
            Throw New NotImplementedException()
        End Function


        '****************************************************************************************************
        Public Function GetPolicyMessage(ByVal request As GetPolicyMessage.Request) As GetPolicyMessage.Response _
Implements Interfaces.IPolicyService.GetPolicyMessage

            ' There is no Try block, so any exception Execute raises for GetPolicyMessage reaches
            ' the caller unchanged. On success the Response that Execute yields is returned as it
            ' is, with no checks added here.
            Return Execute(Of GetPolicyMessage.Request, GetPolicyMessage.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetPolicyMessage(ByVal request As GetPolicyMessage.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
Implements Interfaces.IPolicyService.BeginGetPolicyMessage

            ' No message request is sent on this path. NotImplementedException is raised before
            ' the request or the callback is used.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetPolicyMessage(ByVal e As System.IAsyncResult) As GetPolicyMessage.Response _
Implements Interfaces.IPolicyService.EndGetPolicyMessage

            ' Raises NotImplementedException for any input, including an IAsyncResult built
            ' outside this proxy.
            Throw New NotImplementedException()
        End Function


        '****************************************************************************************************
        Public Function LoadCoveragePlans(ByVal request As LoadCoveragePlans.Request) As LoadCoveragePlans.Response _
        Implements Interfaces.IPolicyService.LoadCoveragePlans

            ' Plans and plan defaults are fetched by different operations. A caller that needs
            ' both makes two round trips.
            Return Execute(Of LoadCoveragePlans.Request, LoadCoveragePlans.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginLoadCoveragePlans(ByVal request As LoadCoveragePlans.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements Interfaces.IPolicyService.BeginLoadCoveragePlans

            ' Loading coverage plans asynchronously is not offered by this proxy. The exception is
            ' raised before anything is sent.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadCoveragePlans(ByVal e As System.IAsyncResult) As LoadCoveragePlans.Response _
        Implements Interfaces.IPolicyService.EndLoadCoveragePlans

            ' Throws for every argument. LoadCoveragePlans.Response is produced only by the
            ' synchronous LoadCoveragePlans.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function LoadCoveragePlanDefaults(ByVal request As LoadCoveragePlanDefaults.Request) As LoadCoveragePlanDefaults.Response _
        Implements Interfaces.IPolicyService.LoadCoveragePlanDefaults

            ' The name read here is "LoadCoveragePlanDefaults", which differs from
            ' "LoadCoveragePlans" above. That difference is what sends the two calls to separate
            ' back-end operations, so renaming either method would send it to a different
            ' operation.
            Return Execute(Of LoadCoveragePlanDefaults.Request, LoadCoveragePlanDefaults.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginLoadCoveragePlanDefaults(ByVal request As LoadCoveragePlanDefaults.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements Interfaces.IPolicyService.BeginLoadCoveragePlanDefaults

            ' The plan defaults request is not forwarded from here. The callback argument is never
            ' invoked.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadCoveragePlanDefaults(ByVal e As System.IAsyncResult) As LoadCoveragePlanDefaults.Response _
        Implements Interfaces.IPolicyService.EndLoadCoveragePlanDefaults

            ' Raises NotImplementedException without looking at its argument.
            Throw New NotImplementedException()
        End Function


        '****************************************************************************************************
        Public Function GetAgencyData(ByVal request As GetAgencyData.Request) As GetAgencyData.Response Implements Interfaces.IPolicyService.GetAgencyData

            ' No Try block wraps this call, so any failure inside Execute surfaces to the caller
            ' of GetAgencyData as it was raised, and no partial response is returned.
            Return Execute(Of GetAgencyData.Request, GetAgencyData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginGetAgencyData(ByVal request As GetAgencyData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginGetAgencyData

            ' The agency data request stops at this exception and is not sent.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetAgencyData(ByVal e As System.IAsyncResult) As GetAgencyData.Response Implements Interfaces.IPolicyService.EndGetAgencyData

            ' Throws for any IAsyncResult. GetAgencyData.Response comes only from the synchronous
            ' GetAgencyData.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function GetPreviousPolicyHistory(ByVal request As GetPreviousPolicyHistory.Request) As GetPreviousPolicyHistory.Response Implements Interfaces.IPolicyService.GetPreviousPolicyHistory

            ' History is returned only as the back end builds it. Nothing is filtered or reordered
            ' here.
            Return Execute(Of GetPreviousPolicyHistory.Request, GetPreviousPolicyHistory.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginGetPreviousPolicyHistory(ByVal request As GetPreviousPolicyHistory.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginGetPreviousPolicyHistory

            ' The history request is not sent on this path. The exception comes before the
            ' request, callback or state is read.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetPreviousPolicyHistory(ByVal e As System.IAsyncResult) As GetPreviousPolicyHistory.Response Implements Interfaces.IPolicyService.EndGetPreviousPolicyHistory

            ' Raises NotImplementedException for every input. Callers must use the synchronous
            ' GetPreviousPolicyHistory to get a response.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function GetTerritoryData(ByVal request As GetTerritoryData.Request) As GetTerritoryData.Response Implements Interfaces.IPolicyService.GetTerritoryData

            ' The operation name sent is "GetTerritoryData", and the type arguments pair that
            ' operation's Request and Response. The method adds no caching, so each call makes its
            ' own Execute call.
            Return Execute(Of GetTerritoryData.Request, GetTerritoryData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginGetTerritoryData(ByVal request As GetTerritoryData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginGetTerritoryData

            ' The territory request is never forwarded from here, and neither the callback nor the
            ' state object is kept.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetTerritoryData(ByVal e As System.IAsyncResult) As GetTerritoryData.Response Implements Interfaces.IPolicyService.EndGetTerritoryData

            ' Throws regardless of argument. GetTerritoryData.Response comes only from the
            ' synchronous method.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function GetNAICSData(ByVal request As GetNAICSData.Request) As GetNAICSData.Response Implements Interfaces.IPolicyService.GetNAICSData

            ' Each call goes through Execute with the name "GetNAICSData" and returns that call's
            ' response as it is. A Nothing request is passed along unchecked.
            Return Execute(Of GetNAICSData.Request, GetNAICSData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginGetNAICSData(ByVal request As GetNAICSData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginGetNAICSData

            ' The NAICS data request is not sent. NotImplementedException is raised before the
            ' request is read.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetNAICSData(ByVal e As System.IAsyncResult) As GetNAICSData.Response Implements Interfaces.IPolicyService.EndGetNAICSData

            ' Raises NotImplementedException for any IAsyncResult, including Nothing.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function IsNewTEffDateValid(ByVal request As IsNewTEffDateValid.Request) As IsNewTEffDateValid.Response Implements Interfaces.IPolicyService.IsNewTEffDateValid

            ' The decision on whether the new date is valid comes from the response. This method
            ' does no date check of its own, so callers must read the result rather than rely on
            ' the call succeeding.
            Return Execute(Of IsNewTEffDateValid.Request, IsNewTEffDateValid.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginIsNewTEffDateValid(ByVal request As IsNewTEffDateValid.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginIsNewTEffDateValid

            ' The date check is not started here, so no validity answer is produced on this path.
            ' The exception is raised at once.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndIsNewTEffDateValid(ByVal e As System.IAsyncResult) As IsNewTEffDateValid.Response Implements Interfaces.IPolicyService.EndIsNewTEffDateValid

            ' Throws for every argument. The answer on whether the new date is valid is available
            ' only from the synchronous IsNewTEffDateValid.
            Throw New NotImplementedException()
        End Function


        '****************************************************************************************************
        Public Function VerifyUserCanSaveIssue(ByVal request As VerifyUserCanSaveIssue.Request) As VerifyUserCanSaveIssue.Response Implements Interfaces.IPolicyService.VerifyUserCanSaveIssue

            ' Whether the user may save or issue is decided by the back end for each call. The
            ' result is not cached, so a later call can answer differently.
            Return Execute(Of VerifyUserCanSaveIssue.Request, VerifyUserCanSaveIssue.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginVerifyUserCanSaveIssue(ByVal request As VerifyUserCanSaveIssue.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginVerifyUserCanSaveIssue

            ' No permission check is sent from here. A caller that catches this exception has
            ' learned nothing about whether the user may save or issue.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndVerifyUserCanSaveIssue(ByVal e As System.IAsyncResult) As VerifyUserCanSaveIssue.Response Implements Interfaces.IPolicyService.EndVerifyUserCanSaveIssue

            ' Raises NotImplementedException without reading its argument. The permission answer
            ' comes only from VerifyUserCanSaveIssue.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function GetFirstWrittenDate(ByVal request As GetFirstWrittenDate.Request) As GetFirstWrittenDate.Response Implements Interfaces.IPolicyService.GetFirstWrittenDate

            ' The name sent is "GetFirstWrittenDate". The Response from Execute is returned
            ' unchanged, and any exception Execute raises passes straight through this method.
            Return Execute(Of GetFirstWrittenDate.Request, GetFirstWrittenDate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginGetFirstWrittenDate(ByVal request As GetFirstWrittenDate.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginGetFirstWrittenDate

            ' The first-written-date request stops here and is not forwarded. The callback is
            ' never called.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetFirstWrittenDate(ByVal e As System.IAsyncResult) As GetFirstWrittenDate.Response Implements Interfaces.IPolicyService.EndGetFirstWrittenDate

            ' Throws for every input. GetFirstWrittenDate.Response comes only from the synchronous
            ' method.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function GetNewPolicyLinkNumber(ByVal request As GetNewPolicyLinkNumber.Request) As GetNewPolicyLinkNumber.Response _
        Implements Interfaces.IPolicyService.GetNewPolicyLinkNumber
            ' Both overloads of GetNewPolicyLinkNumber end up here. Because the name sent is the
            ' shared method name, the integer overload asks for the same back-end operation as
            ' this one.
            Return Execute(Of GetNewPolicyLinkNumber.Request, GetNewPolicyLinkNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginGetNewPolicyLinkNumber(ByVal request As GetNewPolicyLinkNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements Interfaces.IPolicyService.BeginGetNewPolicyLinkNumber
            ' Neither GetNewPolicyLinkNumber overload reaches this method. The integer overload
            ' calls the synchronous request overload, so this Begin form is used only by callers
            ' that pick it directly, and they get NotImplementedException.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetNewPolicyLinkNumber(ByVal ar As System.IAsyncResult) As GetNewPolicyLinkNumber.Response _
        Implements Interfaces.IPolicyService.EndGetNewPolicyLinkNumber
            ' The parameter is named ar here, unlike e elsewhere, but it is never read. Any value
            ' leads to NotImplementedException.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function GetNewPolicyLinkNumber(ByVal policyId As Integer, ByVal policyTypeId As Integer) As String
            ' This is a convenience overload for callers that hold only the two ids. It relies on
            ' the Request constructor having created RequestData, since the fields are set on it
            ' directly. The ids are not checked, so zero or negative values are sent as given.
            Dim request As New GetNewPolicyLinkNumber.Request
            ' The two ids fill the same RequestData that is passed on below. The request that
            ' reaches Execute therefore carries exactly these values for the fields this method
            ' sets.
            request.RequestData.PolicyId = policyId
            ' PolicyTypeId is the last field this method sets. Every other RequestData field keeps
            ' whatever value the Request constructor gave it.
            request.RequestData.PolicyTypeId = policyTypeId

            ' The argument is typed as GetNewPolicyLinkNumber.Request, so this resolves to the
            ' request overload above and does not recurse into this method.
            Dim response As GetNewPolicyLinkNumber.Response = GetNewPolicyLinkNumber(request)

            ' Only the new link number is returned, and anything else in the response is dropped.
            ' If the response or its ResponseData is Nothing, this line throws
            ' NullReferenceException.
            Return response.ResponseData.NewPolicyLinkNumber
        End Function

        '****************************************************************************************************
        Public Function GetVersionIdByPolicyNumber(ByVal request As GetVersionIdByPolicyNumber.Request) As GetVersionIdByPolicyNumber.Response Implements Interfaces.IPolicyService.GetVersionIdByPolicyNumber

            ' Lookup by policy number and lookup by policy id are separate operations. Choose the
            ' one that matches the key the caller actually holds.
            Return Execute(Of GetVersionIdByPolicyNumber.Request, GetVersionIdByPolicyNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginGetVersionIdByPolicyNumber(ByVal request As GetVersionIdByPolicyNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginGetVersionIdByPolicyNumber

            ' The lookup by policy number is not started here. The exception is raised before the
            ' request is read.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetVersionIdByPolicyNumber(ByVal e As System.IAsyncResult) As GetVersionIdByPolicyNumber.Response Implements Interfaces.IPolicyService.EndGetVersionIdByPolicyNumber

            ' Raises NotImplementedException for any argument. GetVersionIdByPolicyNumber.Response
            ' comes only from the synchronous method.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function GetVersionIdByPolicyId(ByVal request As GetVersionIdByPolicyId.Request) As GetVersionIdByPolicyId.Response Implements Interfaces.IPolicyService.GetVersionIdByPolicyId

            ' The name sent is "GetVersionIdByPolicyId", which keeps this lookup apart from the
            ' policy-number lookup above even though both return a version id. The response is
            ' handed back as Execute returns it.
            Return Execute(Of GetVersionIdByPolicyId.Request, GetVersionIdByPolicyId.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginGetVersionIdByPolicyId(ByVal request As GetVersionIdByPolicyId.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginGetVersionIdByPolicyId

            ' The lookup by policy id is never forwarded from here, and neither the callback nor
            ' the state object is kept.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetVersionIdByPolicyId(ByVal e As System.IAsyncResult) As GetVersionIdByPolicyId.Response Implements Interfaces.IPolicyService.EndGetVersionIdByPolicyId

            ' Throws without reading its argument. Only GetVersionIdByPolicyId produces a
            ' response.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function GetClientPolicyInfo(ByVal request As GetClientPolicyInfo.Request) As GetClientPolicyInfo.Response Implements Interfaces.IPolicyService.GetClientPolicyInfo
            ' The response is returned whole, and the caller reads whatever client and policy
            ' details it needs.
            Return Execute(Of GetClientPolicyInfo.Request, GetClientPolicyInfo.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginGetClientPolicyInfo(ByVal request As GetClientPolicyInfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements Interfaces.IPolicyService.BeginGetClientPolicyInfo
            ' The client and policy info request is not sent on this path. NotImplementedException
            ' is raised before anything else happens.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetClientPolicyInfo(ByVal e As System.IAsyncResult) As GetClientPolicyInfo.Response _
        Implements Interfaces.IPolicyService.EndGetClientPolicyInfo
            ' Raises NotImplementedException for every IAsyncResult. GetClientPolicyInfo.Response
            ' comes only from the synchronous method.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function ApplyExperienceModificationFactor(ByVal request As ApplyExperienceModificationFactor.Request) As ApplyExperienceModificationFactor.Response _
        Implements Interfaces.IPolicyService.ApplyExperienceModificationFactor
            ' The factor is applied by the back end. The proxy returns the response without
            ' recalculating or checking it.
            Return Execute(Of ApplyExperienceModificationFactor.Request, ApplyExperienceModificationFactor.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginApplyExperienceModificationFactor(ByVal request As ApplyExperienceModificationFactor.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements Interfaces.IPolicyService.BeginApplyExperienceModificationFactor
            ' The factor is not sent to the back end from here, so nothing is applied when this
            ' throws.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndApplyExperienceModificationFactor(ByVal e As System.IAsyncResult) As ApplyExperienceModificationFactor.Response _
        Implements Interfaces.IPolicyService.EndApplyExperienceModificationFactor
            ' Throws for any input. The outcome of applying the factor is returned only by the
            ' synchronous ApplyExperienceModificationFactor.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function AttachForms(ByVal request As AttachForms.Request) As AttachForms.Response _
        Implements Interfaces.IPolicyService.AttachForms
            ' Forms are attached by the back end in a single call, and the response reports the
            ' outcome.
            Return Execute(Of AttachForms.Request, AttachForms.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginAttachForms(ByVal request As AttachForms.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements Interfaces.IPolicyService.BeginAttachForms
            ' No forms are attached on this path. The request is dropped when the exception is
            ' raised, so a caller that catches it has attached nothing.
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndAttachForms(ByVal e As System.IAsyncResult) As AttachForms.Response _
        Implements Interfaces.IPolicyService.EndAttachForms
            ' Raises NotImplementedException without reading its argument. AttachForms.Response
            ' comes only from AttachForms.
            Throw New NotImplementedException()
        End Function


        '****************************************************************************************************
        Public Function GetAddress(ByVal request As GetAddress.Request) As GetAddress.Response _
        Implements Interfaces.IPolicyService.GetAddress
            ' The address comes only from the back end. No address data is kept or reused between
            ' calls.
            Return Execute(Of GetAddress.Request, GetAddress.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetAddress(ByVal request As GetAddress.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
      Implements Interfaces.IPolicyService.BeginGetAddress
            ' The address request is not forwarded. EndGetAddress, further down, throws as well,
            ' so the Begin/End pair cannot return an address.
            Throw New NotImplementedException()
        End Function


        ' The contract's Begin/End pairs that the parts above leave out: not offered by this proxy, as in the other proxies.
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginCreateNewPackageParts(ByVal request As Messages.PolicyService.CreateNewPackageParts.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginCreateNewPackageParts
            ' Although this method is public and implements
            ' IPolicyService.BeginCreateNewPackageParts, it raises NotImplementedException before
            ' the request is used. It stays in the class because a class that implements an
            ' interface must supply every member that interface declares.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EditorBrowsableState.Never keeps this member out of IntelliSense lists for code that
        ''' references this assembly. The member is still public and callable through
        ''' IPolicyService.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndCreateNewPackageParts(ByVal e As System.IAsyncResult) As Messages.PolicyService.CreateNewPackageParts.Response Implements Interfaces.IPolicyService.EndCreateNewPackageParts
            ' Throws for any argument. No CreateNewPackageParts.Response is ever built here.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' The BeginDeleteClient member is needed to satisfy IPolicyService. Calling it sends no
        ''' delete, because it throws first.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDeleteClient(ByVal request As Messages.PolicyService.DeleteClient.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginDeleteClient
            ' No client is deleted on this path. The exception is raised before the request,
            ' callback or state object is read.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndDeleteClient is declared so that the class keeps compiling against IPolicyService,
        ''' but it yields no DeleteClient.Response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDeleteClient(ByVal e As System.IAsyncResult) As Messages.PolicyService.DeleteClient.Response Implements Interfaces.IPolicyService.EndDeleteClient
            ' Raises NotImplementedException whatever IAsyncResult it receives.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndGetAddress completes the pair that begins with BeginGetAddress, further up, and the
        ''' two throw alike.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetAddress(ByVal e As System.IAsyncResult) As Messages.PolicyService.GetAddress.Response Implements Interfaces.IPolicyService.EndGetAddress
            ' Throws for any argument, so a GetAddress.Response comes only from the synchronous
            ' GetAddress.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginGetClientPolicies takes a GetClientPolicies.Request, but the request is never read
        ''' or sent.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetClientPolicies(ByVal request As Messages.PolicyService.GetClientPolicies.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginGetClientPolicies
            ' The client policies request is dropped when this exception is raised, and the
            ' callback is never invoked.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndGetClientPolicies is hidden from IntelliSense like the other members here, but it is
        ''' still reachable through the interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetClientPolicies(ByVal e As System.IAsyncResult) As Messages.PolicyService.GetClientPolicies.Response Implements Interfaces.IPolicyService.EndGetClientPolicies
            ' Raises NotImplementedException for every input.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' This Begin member takes the pending-or-quote image request but does nothing with it
        ''' beyond the throw below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetPendingOrQuoteImageByPolicyIdAndOrImageNum(ByVal request As Messages.PolicyService.GetPendingOrQuoteImageByPolicyIdAndOrImageNum.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginGetPendingOrQuoteImageByPolicyIdAndOrImageNum
            ' No image lookup is sent. The exception comes before the request's ids are read, so a
            ' Nothing request behaves the same as a full one.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' The matching End member returns no
        ''' GetPendingOrQuoteImageByPolicyIdAndOrImageNum.Response, since it always throws.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetPendingOrQuoteImageByPolicyIdAndOrImageNum(ByVal e As System.IAsyncResult) As Messages.PolicyService.GetPendingOrQuoteImageByPolicyIdAndOrImageNum.Response Implements Interfaces.IPolicyService.EndGetPendingOrQuoteImageByPolicyIdAndOrImageNum
            ' Throws regardless of argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginGetValidPackagePartTypes exists to implement the interface member of the same name
        ''' and sends nothing.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetValidPackagePartTypes(ByVal request As Messages.PolicyService.GetValidPackagePartTypes.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginGetValidPackagePartTypes
            ' The package part types request is not forwarded. NotImplementedException is raised
            ' at once.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndGetValidPackagePartTypes never returns a value, because its only statement throws.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetValidPackagePartTypes(ByVal e As System.IAsyncResult) As Messages.PolicyService.GetValidPackagePartTypes.Response Implements Interfaces.IPolicyService.EndGetValidPackagePartTypes
            ' Raises NotImplementedException for any IAsyncResult.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginGetVersionIdForPackagePart accepts a request, a callback and a state object, and
        ''' reads none of them.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetVersionIdForPackagePart(ByVal request As Messages.PolicyService.GetVersionIdForPackagePart.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginGetVersionIdForPackagePart
            ' The version lookup for a package part is not sent, and the callback never runs.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndGetVersionIdForPackagePart is hidden from IntelliSense and throws for every call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetVersionIdForPackagePart(ByVal e As System.IAsyncResult) As Messages.PolicyService.GetVersionIdForPackagePart.Response Implements Interfaces.IPolicyService.EndGetVersionIdForPackagePart
            ' Throws without reading its argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginGetVersionToSubmit implements the interface member, but no request leaves this
        ''' proxy through it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetVersionToSubmit(ByVal request As Messages.PolicyService.GetVersionToSubmit.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginGetVersionToSubmit
            ' The exception is raised before the GetVersionToSubmit request is read, so Nothing
            ' and a full request fail alike.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndGetVersionToSubmit produces no response. Its only statement throws.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetVersionToSubmit(ByVal e As System.IAsyncResult) As Messages.PolicyService.GetVersionToSubmit.Response Implements Interfaces.IPolicyService.EndGetVersionToSubmit
            ' Raises NotImplementedException for every argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginHasPendingOrQuoteImageByPolicyId never sends the check, so no yes-or-no answer is
        ''' produced on this path.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginHasPendingOrQuoteImageByPolicyId(ByVal request As Messages.PolicyService.HasPendingOrQuoteImageByPolicyId.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginHasPendingOrQuoteImageByPolicyId
            ' The request is dropped, and NotImplementedException is raised before the callback
            ' could be called.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndHasPendingOrQuoteImageByPolicyId throws whatever it is given and returns no response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndHasPendingOrQuoteImageByPolicyId(ByVal e As System.IAsyncResult) As Messages.PolicyService.HasPendingOrQuoteImageByPolicyId.Response Implements Interfaces.IPolicyService.EndHasPendingOrQuoteImageByPolicyId
            ' Throws for any IAsyncResult.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginImportUnderlyingPolicies starts no import. No underlying policies are imported when
        ''' this member is called.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginImportUnderlyingPolicies(ByVal request As Messages.PolicyService.ImportUnderlyingPolicies.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginImportUnderlyingPolicies
            ' The import request is not forwarded, so a caller that catches this exception has
            ' changed nothing on the back end.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndImportUnderlyingPolicies returns no ImportUnderlyingPolicies.Response, because it
        ''' throws first.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndImportUnderlyingPolicies(ByVal e As System.IAsyncResult) As Messages.PolicyService.ImportUnderlyingPolicies.Response Implements Interfaces.IPolicyService.EndImportUnderlyingPolicies
            ' Raises NotImplementedException without reading its argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginLoadDetail takes a LoadDetail.Request that is never read or sent.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadDetail(ByVal request As Messages.PolicyService.LoadDetail.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginLoadDetail
            ' No detail load is started. The exception is raised at once.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndLoadDetail is kept to satisfy IPolicyService. It throws for every call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadDetail(ByVal e As System.IAsyncResult) As Messages.PolicyService.LoadDetail.Response Implements Interfaces.IPolicyService.EndLoadDetail
            ' Throws regardless of the IAsyncResult given.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginLoadExperienceModification sends no load request. The request, callback and state
        ''' are all left unused.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadExperienceModification(ByVal request As Messages.PolicyService.LoadExperienceModification.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginLoadExperienceModification
            ' The experience modification load stops at this exception.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndLoadExperienceModification never yields a LoadExperienceModification.Response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadExperienceModification(ByVal e As System.IAsyncResult) As Messages.PolicyService.LoadExperienceModification.Response Implements Interfaces.IPolicyService.EndLoadExperienceModification
            ' Raises NotImplementedException for every input.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginLoadImagesByPolicyNumber starts no image load, and the policy number in the request
        ''' is never read.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadImagesByPolicyNumber(ByVal request As Messages.PolicyService.LoadImagesByPolicyNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginLoadImagesByPolicyNumber
            ' The request is dropped, and the callback is never invoked.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndLoadImagesByPolicyNumber throws for any argument and returns no images.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadImagesByPolicyNumber(ByVal e As System.IAsyncResult) As Messages.PolicyService.LoadImagesByPolicyNumber.Response Implements Interfaces.IPolicyService.EndLoadImagesByPolicyNumber
            ' Throws without reading its argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginLoadInspection implements the interface member but sends nothing.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadInspection(ByVal request As Messages.PolicyService.LoadInspection.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginLoadInspection
            ' No inspection is loaded on this path. NotImplementedException is raised before the
            ' request is read.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndLoadInspection returns no LoadInspection.Response, since it always throws.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadInspection(ByVal e As System.IAsyncResult) As Messages.PolicyService.LoadInspection.Response Implements Interfaces.IPolicyService.EndLoadInspection
            ' Raises NotImplementedException whatever is passed in.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginLoadMIBInspections takes a LoadMIBInspections.Request, which is never forwarded.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadMIBInspections(ByVal request As Messages.PolicyService.LoadMIBInspections.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginLoadMIBInspections
            ' The MIB inspections load is not started, and the state object is not kept.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndLoadMIBInspections throws for every call and produces no response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadMIBInspections(ByVal e As System.IAsyncResult) As Messages.PolicyService.LoadMIBInspections.Response Implements Interfaces.IPolicyService.EndLoadMIBInspections
            ' Throws for any IAsyncResult, including Nothing.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginLoadPackagePartList sends no request for the package part list.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadPackagePartList(ByVal request As Messages.PolicyService.LoadPackagePartList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginLoadPackagePartList
            ' The exception comes before the request is read, so the list is never loaded through
            ' this member.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndLoadPackagePartList is hidden from IntelliSense and throws whatever it is given.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadPackagePartList(ByVal e As System.IAsyncResult) As Messages.PolicyService.LoadPackagePartList.Response Implements Interfaces.IPolicyService.EndLoadPackagePartList
            ' Raises NotImplementedException for every argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginLoadPolicyAuditList implements the interface member without starting any load.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadPolicyAuditList(ByVal request As Messages.PolicyService.LoadPolicyAuditList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginLoadPolicyAuditList
            ' The audit list request is dropped, and the callback never runs.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndLoadPolicyAuditList returns no LoadPolicyAuditList.Response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadPolicyAuditList(ByVal e As System.IAsyncResult) As Messages.PolicyService.LoadPolicyAuditList.Response Implements Interfaces.IPolicyService.EndLoadPolicyAuditList
            ' Throws without reading its argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginLoadPolicyAudits is a separate member from BeginLoadPolicyAuditList, with its own
        ''' request type, and it throws just the same.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadPolicyAudits(ByVal request As Messages.PolicyService.LoadPolicyAudits.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginLoadPolicyAudits
            ' No policy audits are loaded on this path. NotImplementedException is raised at once.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndLoadPolicyAudits throws for any input and yields no response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadPolicyAudits(ByVal e As System.IAsyncResult) As Messages.PolicyService.LoadPolicyAudits.Response Implements Interfaces.IPolicyService.EndLoadPolicyAudits
            ' Raises NotImplementedException for every IAsyncResult.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginLoadProblemPolicyAccounts takes a request that is never read or sent.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadProblemPolicyAccounts(ByVal request As Messages.PolicyService.LoadProblemPolicyAccounts.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginLoadProblemPolicyAccounts
            ' The problem accounts load stops at this exception, and the callback is never
            ' invoked.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndLoadProblemPolicyAccounts never returns a LoadProblemPolicyAccounts.Response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadProblemPolicyAccounts(ByVal e As System.IAsyncResult) As Messages.PolicyService.LoadProblemPolicyAccounts.Response Implements Interfaces.IPolicyService.EndLoadProblemPolicyAccounts
            ' Throws regardless of argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginLoadRenewalUnderwriting starts no load of renewal underwriting data.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadRenewalUnderwriting(ByVal request As Messages.PolicyService.LoadRenewalUnderwriting.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginLoadRenewalUnderwriting
            ' The request is dropped before anything is read from it.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndLoadRenewalUnderwriting throws for every call and produces no response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadRenewalUnderwriting(ByVal e As System.IAsyncResult) As Messages.PolicyService.LoadRenewalUnderwriting.Response Implements Interfaces.IPolicyService.EndLoadRenewalUnderwriting
            ' Raises NotImplementedException without reading its argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginLoadSummaryOfChanges implements the interface member but forwards nothing.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadSummaryOfChanges(ByVal request As Messages.PolicyService.LoadSummaryOfChanges.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginLoadSummaryOfChanges
            ' No summary of changes is loaded. The exception is raised before the request,
            ' callback or state is used.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndLoadSummaryOfChanges returns no LoadSummaryOfChanges.Response, since it always
        ''' throws.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadSummaryOfChanges(ByVal e As System.IAsyncResult) As Messages.PolicyService.LoadSummaryOfChanges.Response Implements Interfaces.IPolicyService.EndLoadSummaryOfChanges
            ' Throws for any IAsyncResult.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginLoadThirdPartyDesignee sends no designee request.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadThirdPartyDesignee(ByVal request As Messages.PolicyService.LoadThirdPartyDesignee.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginLoadThirdPartyDesignee
            ' The request is not forwarded, and the callback never runs.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndLoadThirdPartyDesignee throws whatever it is given and returns no designee data.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadThirdPartyDesignee(ByVal e As System.IAsyncResult) As Messages.PolicyService.LoadThirdPartyDesignee.Response Implements Interfaces.IPolicyService.EndLoadThirdPartyDesignee
            ' Raises NotImplementedException for every input.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginLoadTransactions takes a LoadTransactions.Request that is never read.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadTransactions(ByVal request As Messages.PolicyService.LoadTransactions.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginLoadTransactions
            ' No transactions are loaded on this path. The exception is raised at once.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndLoadTransactions is kept to satisfy IPolicyService and throws for every call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadTransactions(ByVal e As System.IAsyncResult) As Messages.PolicyService.LoadTransactions.Response Implements Interfaces.IPolicyService.EndLoadTransactions
            ' Throws without reading its argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginLoadValidation starts no validation load, so no validation results are produced
        ''' through this member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadValidation(ByVal request As Messages.PolicyService.LoadValidation.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginLoadValidation
            ' The request and callback are dropped when NotImplementedException is raised.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndLoadValidation returns no LoadValidation.Response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadValidation(ByVal e As System.IAsyncResult) As Messages.PolicyService.LoadValidation.Response Implements Interfaces.IPolicyService.EndLoadValidation
            ' Raises NotImplementedException regardless of argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginLogClientRulesActivity writes no log entry, because the request is never sent.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLogClientRulesActivity(ByVal request As Messages.PolicyService.LogClientRulesActivity.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginLogClientRulesActivity
            ' Nothing is logged on the back end when this exception is raised.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndLogClientRulesActivity throws for any input and produces no response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLogClientRulesActivity(ByVal e As System.IAsyncResult) As Messages.PolicyService.LogClientRulesActivity.Response Implements Interfaces.IPolicyService.EndLogClientRulesActivity
            ' Throws for every IAsyncResult.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginLookupUnderlyingPolicies starts no lookup of underlying policies.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLookupUnderlyingPolicies(ByVal request As Messages.PolicyService.LookupUnderlyingPolicies.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginLookupUnderlyingPolicies
            ' The lookup request is dropped before it is read, and the callback never runs.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndLookupUnderlyingPolicies returns no LookupUnderlyingPolicies.Response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLookupUnderlyingPolicies(ByVal e As System.IAsyncResult) As Messages.PolicyService.LookupUnderlyingPolicies.Response Implements Interfaces.IPolicyService.EndLookupUnderlyingPolicies
            ' Raises NotImplementedException without reading its argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginPolicyImageCompare makes no comparison, because no request is sent.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginPolicyImageCompare(ByVal request As Messages.PolicyService.PolicyImageCompare.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginPolicyImageCompare
            ' The compare request stops here, and neither image in it is read.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndPolicyImageCompare throws for every call and returns no comparison result.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndPolicyImageCompare(ByVal e As System.IAsyncResult) As Messages.PolicyService.PolicyImageCompare.Response Implements Interfaces.IPolicyService.EndPolicyImageCompare
            ' Throws regardless of the IAsyncResult given.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginProcessAACS implements the interface member and sends nothing.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginProcessAACS(ByVal request As Messages.PolicyService.ProcessAACS.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginProcessAACS
            ' No processing is started on the back end. The exception is raised at once.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndProcessAACS never yields a ProcessAACS.Response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndProcessAACS(ByVal e As System.IAsyncResult) As Messages.PolicyService.ProcessAACS.Response Implements Interfaces.IPolicyService.EndProcessAACS
            ' Raises NotImplementedException for every input.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginRate starts no rating, so a caller that catches its exception has no rated result.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginRate(ByVal request As Messages.PolicyService.Rate.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginRate
            ' The Rate request is dropped before it is read, and the callback is never invoked.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndRate throws whatever it is given and returns no Rate.Response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndRate(ByVal e As System.IAsyncResult) As Messages.PolicyService.Rate.Response Implements Interfaces.IPolicyService.EndRate
            ' Throws without reading its argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginRateOnly is a separate member from BeginRate, with its own RateOnly request type,
        ''' and it throws just the same.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginRateOnly(ByVal request As Messages.PolicyService.RateOnly.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginRateOnly
            ' No rating is run on this path. NotImplementedException is raised first.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndRateOnly returns no RateOnly.Response, since it always throws.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndRateOnly(ByVal e As System.IAsyncResult) As Messages.PolicyService.RateOnly.Response Implements Interfaces.IPolicyService.EndRateOnly
            ' Raises NotImplementedException for any IAsyncResult.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginSaveClientInfo saves nothing. Unlike the synchronous SaveClient above, it does no
        ''' PolicyImage XML round trip either.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSaveClientInfo(ByVal request As Messages.PolicyService.SaveClientInfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginSaveClientInfo
            ' The client info request is not forwarded, so no client data changes when this
            ' exception is raised.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndSaveClientInfo throws for every call and yields no SaveClientInfo.Response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveClientInfo(ByVal e As System.IAsyncResult) As Messages.PolicyService.SaveClientInfo.Response Implements Interfaces.IPolicyService.EndSaveClientInfo
            ' Throws regardless of argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginSaveExperienceModification stores nothing, because the request is never sent.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSaveExperienceModification(ByVal request As Messages.PolicyService.SaveExperienceModification.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginSaveExperienceModification
            ' The save request is dropped, and NotImplementedException is raised before the
            ' callback could run.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndSaveExperienceModification returns no response and throws for any input.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveExperienceModification(ByVal e As System.IAsyncResult) As Messages.PolicyService.SaveExperienceModification.Response Implements Interfaces.IPolicyService.EndSaveExperienceModification
            ' Raises NotImplementedException without reading its argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginSaveInspection writes no inspection to the back end.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSaveInspection(ByVal request As Messages.PolicyService.SaveInspection.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginSaveInspection
            ' The inspection request stops at this exception and is never forwarded.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndSaveInspection never returns a SaveInspection.Response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveInspection(ByVal e As System.IAsyncResult) As Messages.PolicyService.SaveInspection.Response Implements Interfaces.IPolicyService.EndSaveInspection
            ' Throws for every IAsyncResult.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginSavePolicyAudits saves no audits. The request, callback and state object are all
        ''' unused.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSavePolicyAudits(ByVal request As Messages.PolicyService.SavePolicyAudits.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginSavePolicyAudits
            ' No audit data is stored when this exception is raised.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndSavePolicyAudits throws whatever it is given and produces no response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSavePolicyAudits(ByVal e As System.IAsyncResult) As Messages.PolicyService.SavePolicyAudits.Response Implements Interfaces.IPolicyService.EndSavePolicyAudits
            ' Raises NotImplementedException for every input.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginSaveProblemPolicyAccounts sends no save request.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSaveProblemPolicyAccounts(ByVal request As Messages.PolicyService.SaveProblemPolicyAccounts.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginSaveProblemPolicyAccounts
            ' The request is dropped before it is read, so no problem accounts change on the back
            ' end.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndSaveProblemPolicyAccounts returns no SaveProblemPolicyAccounts.Response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveProblemPolicyAccounts(ByVal e As System.IAsyncResult) As Messages.PolicyService.SaveProblemPolicyAccounts.Response Implements Interfaces.IPolicyService.EndSaveProblemPolicyAccounts
            ' Throws without reading its argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginSaveThirdPartyDesignee stores no designee, because the request is never forwarded.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSaveThirdPartyDesignee(ByVal request As Messages.PolicyService.SaveThirdPartyDesignee.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginSaveThirdPartyDesignee
            ' The exception is raised at once, and the callback is never invoked.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndSaveThirdPartyDesignee throws for every call and yields no response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveThirdPartyDesignee(ByVal e As System.IAsyncResult) As Messages.PolicyService.SaveThirdPartyDesignee.Response Implements Interfaces.IPolicyService.EndSaveThirdPartyDesignee
            ' Raises NotImplementedException regardless of argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginSubmitApplication submits nothing, so an application passed here is never sent.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSubmitApplication(ByVal request As Messages.PolicyService.SubmitApplication.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginSubmitApplication
            ' No submission takes place on the back end when this exception is raised.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndSubmitApplication returns no SubmitApplication.Response, since it always throws.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSubmitApplication(ByVal e As System.IAsyncResult) As Messages.PolicyService.SubmitApplication.Response Implements Interfaces.IPolicyService.EndSubmitApplication
            ' Throws for any IAsyncResult.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginSubmitRate starts neither a submit nor a rating, because no request is sent.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSubmitRate(ByVal request As Messages.PolicyService.SubmitRate.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginSubmitRate
            ' The SubmitRate request is dropped before it is read.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndSubmitRate throws whatever it is given and produces no response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSubmitRate(ByVal e As System.IAsyncResult) As Messages.PolicyService.SubmitRate.Response Implements Interfaces.IPolicyService.EndSubmitRate
            ' Raises NotImplementedException without reading its argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginTransferPolicyToClient moves no policy, because the request is never forwarded.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginTransferPolicyToClient(ByVal request As Messages.PolicyService.TransferPolicyToClient.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginTransferPolicyToClient
            ' No transfer takes place when this exception is raised, so the policy stays with its
            ' current client.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndTransferPolicyToClient never yields a TransferPolicyToClient.Response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndTransferPolicyToClient(ByVal e As System.IAsyncResult) As Messages.PolicyService.TransferPolicyToClient.Response Implements Interfaces.IPolicyService.EndTransferPolicyToClient
            ' Throws for every input.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginUpdateAgencyOnPolicy changes no agency, because nothing is sent.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginUpdateAgencyOnPolicy(ByVal request As Messages.PolicyService.UpdateAgencyOnPolicy.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginUpdateAgencyOnPolicy
            ' The update request stops at this exception, and the callback never runs.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndUpdateAgencyOnPolicy returns no UpdateAgencyOnPolicy.Response and throws for any
        ''' call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndUpdateAgencyOnPolicy(ByVal e As System.IAsyncResult) As Messages.PolicyService.UpdateAgencyOnPolicy.Response Implements Interfaces.IPolicyService.EndUpdateAgencyOnPolicy
            ' Raises NotImplementedException regardless of argument.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginUpdatePolicyHolderNameAndAddress sends no name or address change.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginUpdatePolicyHolderNameAndAddress(ByVal request As Messages.PolicyService.UpdatePolicyHolderNameAndAddress.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginUpdatePolicyHolderNameAndAddress
            ' The request is dropped before it is read, so no policyholder details change when
            ' this throws.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' BeginValidateApplication runs no validation, so no validation messages are produced
        ''' through this member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginValidateApplication(ByVal request As Messages.PolicyService.ValidateApplication.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginValidateApplication
            ' The exception is raised before the ValidateApplication request is read, so a Nothing
            ' request fails the same way as a full one.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EndValidateApplication is the last interface member implemented here. Like the other End
        ''' members, it returns no response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndValidateApplication(ByVal e As System.IAsyncResult) As Messages.PolicyService.ValidateApplication.Response Implements Interfaces.IPolicyService.EndValidateApplication
            ' Throws for every IAsyncResult, including Nothing.
            Throw New NotImplementedException()
        End Function


#End Region

    End Class
End Namespace
