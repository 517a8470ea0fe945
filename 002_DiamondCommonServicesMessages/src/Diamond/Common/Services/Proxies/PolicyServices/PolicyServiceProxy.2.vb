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

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndPromoteQuoteToPending(ByVal e As System.IAsyncResult) As PromoteQuoteToPending.Response _
        Implements Interfaces.IPolicyService.EndPromoteQuoteToPending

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

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndSaveClient(ByVal e As System.IAsyncResult) As SaveClient.Response _
        Implements Interfaces.IPolicyService.EndSaveClient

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

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndTiering(ByVal e As System.IAsyncResult) As Tiering.Response _
        Implements Interfaces.IPolicyService.EndTiering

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

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveTransRemark(ByVal e As System.IAsyncResult) As SaveTransRemark.Response _
Implements Interfaces.IPolicyService.EndSaveTransRemark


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

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadFutureEvents(ByVal e As System.IAsyncResult) As LoadFutureEvents.Response _
        Implements Interfaces.IPolicyService.EndLoadFutureEvents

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

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndDeleteFutureEvents(ByVal e As System.IAsyncResult) As DeleteFutureEvents.Response _
        Implements Interfaces.IPolicyService.EndDeleteFutureEvents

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

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndQueryForPolicyNumber(ByVal e As System.IAsyncResult) As QueryForPolicyNumber.Response _
        Implements Interfaces.IPolicyService.EndQueryForPolicyNumber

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

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndQueryForBillingAccountNumber(ByVal e As System.IAsyncResult) As QueryForBillingAccountNumber.Response _
Implements Interfaces.IPolicyService.EndQueryForBillingAccountNumber

            Throw New NotImplementedException()
        End Function


        '****************************************************************************************************
        Public Function GetPolicyMessage(ByVal request As GetPolicyMessage.Request) As GetPolicyMessage.Response _
Implements Interfaces.IPolicyService.GetPolicyMessage

            Return Execute(Of GetPolicyMessage.Request, GetPolicyMessage.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetPolicyMessage(ByVal request As GetPolicyMessage.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
Implements Interfaces.IPolicyService.BeginGetPolicyMessage

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetPolicyMessage(ByVal e As System.IAsyncResult) As GetPolicyMessage.Response _
Implements Interfaces.IPolicyService.EndGetPolicyMessage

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

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadCoveragePlans(ByVal e As System.IAsyncResult) As LoadCoveragePlans.Response _
        Implements Interfaces.IPolicyService.EndLoadCoveragePlans

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function LoadCoveragePlanDefaults(ByVal request As LoadCoveragePlanDefaults.Request) As LoadCoveragePlanDefaults.Response _
        Implements Interfaces.IPolicyService.LoadCoveragePlanDefaults

            Return Execute(Of LoadCoveragePlanDefaults.Request, LoadCoveragePlanDefaults.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginLoadCoveragePlanDefaults(ByVal request As LoadCoveragePlanDefaults.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements Interfaces.IPolicyService.BeginLoadCoveragePlanDefaults

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndLoadCoveragePlanDefaults(ByVal e As System.IAsyncResult) As LoadCoveragePlanDefaults.Response _
        Implements Interfaces.IPolicyService.EndLoadCoveragePlanDefaults

            Throw New NotImplementedException()
        End Function


        '****************************************************************************************************
        Public Function GetAgencyData(ByVal request As GetAgencyData.Request) As GetAgencyData.Response Implements Interfaces.IPolicyService.GetAgencyData

            Return Execute(Of GetAgencyData.Request, GetAgencyData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginGetAgencyData(ByVal request As GetAgencyData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginGetAgencyData

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetAgencyData(ByVal e As System.IAsyncResult) As GetAgencyData.Response Implements Interfaces.IPolicyService.EndGetAgencyData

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

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetPreviousPolicyHistory(ByVal e As System.IAsyncResult) As GetPreviousPolicyHistory.Response Implements Interfaces.IPolicyService.EndGetPreviousPolicyHistory

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function GetTerritoryData(ByVal request As GetTerritoryData.Request) As GetTerritoryData.Response Implements Interfaces.IPolicyService.GetTerritoryData

            Return Execute(Of GetTerritoryData.Request, GetTerritoryData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginGetTerritoryData(ByVal request As GetTerritoryData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginGetTerritoryData

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetTerritoryData(ByVal e As System.IAsyncResult) As GetTerritoryData.Response Implements Interfaces.IPolicyService.EndGetTerritoryData

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function GetNAICSData(ByVal request As GetNAICSData.Request) As GetNAICSData.Response Implements Interfaces.IPolicyService.GetNAICSData

            Return Execute(Of GetNAICSData.Request, GetNAICSData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginGetNAICSData(ByVal request As GetNAICSData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginGetNAICSData

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetNAICSData(ByVal e As System.IAsyncResult) As GetNAICSData.Response Implements Interfaces.IPolicyService.EndGetNAICSData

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

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndIsNewTEffDateValid(ByVal e As System.IAsyncResult) As IsNewTEffDateValid.Response Implements Interfaces.IPolicyService.EndIsNewTEffDateValid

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

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndVerifyUserCanSaveIssue(ByVal e As System.IAsyncResult) As VerifyUserCanSaveIssue.Response Implements Interfaces.IPolicyService.EndVerifyUserCanSaveIssue

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function GetFirstWrittenDate(ByVal request As GetFirstWrittenDate.Request) As GetFirstWrittenDate.Response Implements Interfaces.IPolicyService.GetFirstWrittenDate

            Return Execute(Of GetFirstWrittenDate.Request, GetFirstWrittenDate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginGetFirstWrittenDate(ByVal request As GetFirstWrittenDate.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginGetFirstWrittenDate

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetFirstWrittenDate(ByVal e As System.IAsyncResult) As GetFirstWrittenDate.Response Implements Interfaces.IPolicyService.EndGetFirstWrittenDate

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
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetNewPolicyLinkNumber(ByVal ar As System.IAsyncResult) As GetNewPolicyLinkNumber.Response _
        Implements Interfaces.IPolicyService.EndGetNewPolicyLinkNumber
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function GetNewPolicyLinkNumber(ByVal policyId As Integer, ByVal policyTypeId As Integer) As String Implements Interfaces.IPolicyService.GetNewPolicyLinkNumber
            ' This is a convenience overload for callers that hold only the two ids. It relies on
            ' the Request constructor having created RequestData, since the fields are set on it
            ' directly. The ids are not checked, so zero or negative values are sent as given.
            Dim request As New GetNewPolicyLinkNumber.Request
            request.RequestData.PolicyId = policyId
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

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetVersionIdByPolicyNumber(ByVal e As System.IAsyncResult) As GetVersionIdByPolicyNumber.Response Implements Interfaces.IPolicyService.EndGetVersionIdByPolicyNumber

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        Public Function GetVersionIdByPolicyId(ByVal request As GetVersionIdByPolicyId.Request) As GetVersionIdByPolicyId.Response Implements Interfaces.IPolicyService.GetVersionIdByPolicyId

            Return Execute(Of GetVersionIdByPolicyId.Request, GetVersionIdByPolicyId.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function BeginGetVersionIdByPolicyId(ByVal request As GetVersionIdByPolicyId.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyService.BeginGetVersionIdByPolicyId

            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetVersionIdByPolicyId(ByVal e As System.IAsyncResult) As GetVersionIdByPolicyId.Response Implements Interfaces.IPolicyService.EndGetVersionIdByPolicyId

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
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndGetClientPolicyInfo(ByVal e As System.IAsyncResult) As GetClientPolicyInfo.Response _
        Implements Interfaces.IPolicyService.EndGetClientPolicyInfo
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
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndApplyExperienceModificationFactor(ByVal e As System.IAsyncResult) As ApplyExperienceModificationFactor.Response _
        Implements Interfaces.IPolicyService.EndApplyExperienceModificationFactor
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
            Throw New NotImplementedException()
        End Function

        '****************************************************************************************************
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Function EndAttachForms(ByVal e As System.IAsyncResult) As AttachForms.Response _
        Implements Interfaces.IPolicyService.EndAttachForms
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
            Throw New NotImplementedException()
        End Function


#End Region

    End Class
End Namespace
