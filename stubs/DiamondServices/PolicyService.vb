' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): rating and issuing a policy image, and the small save and load of an
' image's detail objects, kept in memory for the process.
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.PolicyService
Imports PolicyObjects = Diamond.Common.Objects.Policy

Public Class PolicyService
    Implements IPolicyService

    ''' <summary>The saved detail objects by type, policy, image and parent numbers.</summary>
    Private Shared ReadOnly m_Saved As New Dictionary(Of String, InsCollection(Of InsObject))

    ''' <summary>Rates the image it gets and sends it back.</summary>
    Public Function Rate(ByVal request As Rate.Request) As Rate.Response Implements IPolicyService.Rate
        Dim response As New Rate.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response
        RateImage(request.RequestData.PolicyImage)
        response.ResponseData.PolicyImage = request.RequestData.PolicyImage
        response.ResponseData.Success = True
        Return response
    End Function

    ''' <summary>Rates the image first when asked; an image without premium is not issued.</summary>
    Public Function Issue(ByVal request As Issue.Request) As Issue.Response Implements IPolicyService.Issue
        Dim response As New Issue.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response
        Dim image = request.RequestData.PolicyImage
        If request.RequestData.Rate Then RateImage(image)
        If image.FullTermPremium > 0 Then
            response.ResponseData.OperationSuccessful = True
        Else
            response.DiamondValidation.AddError("The image has no premium; rate it before issuing.")
        End If
        Return response
    End Function

    ''' <summary>Keeps the objects as the image's, in place of those saved before under the same key.</summary>
    Public Function SmallSave(ByVal request As SmallSave.Request) As SmallSave.Response Implements IPolicyService.SmallSave
        Dim response As New SmallSave.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response
        With request.RequestData
            Dim saved As New InsCollection(Of InsObject)
            For Each item As InsObject In .InsObjects
                Dim detail = DirectCast(item, Interfaces.IInsPolicyObject)
                detail.PolicyId = .ProcessingData.PolicyId
                detail.PolicyImageNum = .ProcessingData.PolicyImageNum
                saved.Add(item)
            Next
            SyncLock m_Saved
                m_Saved(Key(.TypeAssemblyQualifiedName, .ProcessingData, .ParentDataValues)) = saved
            End SyncLock
            response.ResponseData.InsObjects = saved
            response.ResponseData.OperationSuccessful = True
        End With
        Return response
    End Function

    ''' <summary>The objects saved under the request's key; none when nothing was saved.</summary>
    Public Function SmallLoad(ByVal request As SmallLoad.Request) As SmallLoad.Response Implements IPolicyService.SmallLoad
        Dim response As New SmallLoad.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response
        Dim saved As InsCollection(Of InsObject) = Nothing
        With request.RequestData
            SyncLock m_Saved
                m_Saved.TryGetValue(Key(.TypeAssemblyQualifiedName, .ProcessingData, .ParentDataValues), saved)
            End SyncLock
        End With
        response.ResponseData.InsObjects = If(saved, New InsCollection(Of InsObject))
        Return response
    End Function

    ''' <summary>The image's full-term premium is the sum of its vehicles' coverage premiums.</summary>
    Private Shared Sub RateImage(ByVal image As PolicyObjects.Image)
        Dim premium As Decimal = 0
        If image.LOB IsNot Nothing Then
            For Each vehicle In image.LOB.RiskLevel.Vehicles
                premium += vehicle.Coverages.Sum(Function(c) c.FullTermPremium)
            Next
        End If
        image.FullTermPremium = premium
    End Sub

    Private Shared Function Key(ByVal typeName As String, ByVal data As Interfaces.ILoadProcessingData, ByVal parentDataValues As Integer()) As String
        Return String.Join("|", typeName, data.PolicyId, data.PolicyImageNum, String.Join(",", If(parentDataValues, New Integer() {})))
    End Function

    ' The contract's other members: this stand-in does not answer them.
    Private Function SaveClient(ByVal request As SaveClient.Request) As SaveClient.Response Implements IPolicyService.SaveClient
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveClient(ByVal request As SaveClient.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveClient
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveClient(ByVal e As IAsyncResult) As SaveClient.Response Implements IPolicyService.EndSaveClient
        Throw New NotImplementedException()
    End Function
    Private Function SaveClientInfo(ByVal request As SaveClientInfo.Request) As SaveClientInfo.Response Implements IPolicyService.SaveClientInfo
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveClientInfo(ByVal request As SaveClientInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveClientInfo
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveClientInfo(ByVal e As IAsyncResult) As SaveClientInfo.Response Implements IPolicyService.EndSaveClientInfo
        Throw New NotImplementedException()
    End Function
    Private Function SaveClientConversation(ByVal request As SaveClientConversation.Request) As SaveClientConversation.Response Implements IPolicyService.SaveClientConversation
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveClientConversation(ByVal request As SaveClientConversation.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveClientConversation
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveClientConversation(ByVal e As IAsyncResult) As SaveClientConversation.Response Implements IPolicyService.EndSaveClientConversation
        Throw New NotImplementedException()
    End Function
    Private Function TransferPolicyToClient(ByVal request As TransferPolicyToClient.Request) As TransferPolicyToClient.Response Implements IPolicyService.TransferPolicyToClient
        Throw New NotImplementedException()
    End Function
    Private Function BeginTransferPolicyToClient(ByVal request As TransferPolicyToClient.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginTransferPolicyToClient
        Throw New NotImplementedException()
    End Function
    Private Function EndTransferPolicyToClient(ByVal e As IAsyncResult) As TransferPolicyToClient.Response Implements IPolicyService.EndTransferPolicyToClient
        Throw New NotImplementedException()
    End Function
    Private Function LoadImage(ByVal request As LoadImage.Request) As LoadImage.Response Implements IPolicyService.LoadImage
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadImage(ByVal request As LoadImage.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadImage
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadImage(ByVal e As IAsyncResult) As LoadImage.Response Implements IPolicyService.EndLoadImage
        Throw New NotImplementedException()
    End Function
    Private Function LoadImagesByPolicyNumber(ByVal request As LoadImagesByPolicyNumber.Request) As LoadImagesByPolicyNumber.Response Implements IPolicyService.LoadImagesByPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadImagesByPolicyNumber(ByVal request As LoadImagesByPolicyNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadImagesByPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadImagesByPolicyNumber(ByVal e As IAsyncResult) As LoadImagesByPolicyNumber.Response Implements IPolicyService.EndLoadImagesByPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function LoadClient(ByVal request As LoadClient.Request) As LoadClient.Response Implements IPolicyService.LoadClient
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadClient(ByVal request As LoadClient.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadClient
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadClient(ByVal e As IAsyncResult) As LoadClient.Response Implements IPolicyService.EndLoadClient
        Throw New NotImplementedException()
    End Function
    Private Function DeleteClient(ByVal request As DeleteClient.Request) As DeleteClient.Response Implements IPolicyService.DeleteClient
        Throw New NotImplementedException()
    End Function
    Private Function BeginDeleteClient(ByVal request As DeleteClient.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginDeleteClient
        Throw New NotImplementedException()
    End Function
    Private Function EndDeleteClient(ByVal e As IAsyncResult) As DeleteClient.Response Implements IPolicyService.EndDeleteClient
        Throw New NotImplementedException()
    End Function
    Private Function LoadPolicyDetail(ByVal request As LoadPolicyDetail.Request) As LoadPolicyDetail.Response Implements IPolicyService.LoadPolicyDetail
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadPolicyDetail(ByVal request As LoadPolicyDetail.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadPolicyDetail
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadPolicyDetail(ByVal e As IAsyncResult) As LoadPolicyDetail.Response Implements IPolicyService.EndLoadPolicyDetail
        Throw New NotImplementedException()
    End Function
    Private Function AcquirePendingImage(ByVal request As AcquirePendingImage.Request) As AcquirePendingImage.Response Implements IPolicyService.AcquirePendingImage
        Throw New NotImplementedException()
    End Function
    Private Function BeginAcquirePendingImage(ByVal request As AcquirePendingImage.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginAcquirePendingImage
        Throw New NotImplementedException()
    End Function
    Private Function EndAcquirePendingImage(ByVal e As IAsyncResult) As AcquirePendingImage.Response Implements IPolicyService.EndAcquirePendingImage
        Throw New NotImplementedException()
    End Function
    Private Function LoadMiscPolicyStatic(ByVal request As LoadMiscPolicyStatic.Request) As LoadMiscPolicyStatic.Response Implements IPolicyService.LoadMiscPolicyStatic
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadMiscPolicyStatic(ByVal request As LoadMiscPolicyStatic.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadMiscPolicyStatic
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadMiscPolicyStatic(ByVal e As IAsyncResult) As LoadMiscPolicyStatic.Response Implements IPolicyService.EndLoadMiscPolicyStatic
        Throw New NotImplementedException()
    End Function
    Private Function GetClientPolicies(ByVal request As GetClientPolicies.Request) As GetClientPolicies.Response Implements IPolicyService.GetClientPolicies
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetClientPolicies(ByVal request As GetClientPolicies.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetClientPolicies
        Throw New NotImplementedException()
    End Function
    Private Function EndGetClientPolicies(ByVal e As IAsyncResult) As GetClientPolicies.Response Implements IPolicyService.EndGetClientPolicies
        Throw New NotImplementedException()
    End Function
    Private Function LookupUnderlyingPolicies(ByVal request As LookupUnderlyingPolicies.Request) As LookupUnderlyingPolicies.Response Implements IPolicyService.LookupUnderlyingPolicies
        Throw New NotImplementedException()
    End Function
    Private Function BeginLookupUnderlyingPolicies(ByVal request As LookupUnderlyingPolicies.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLookupUnderlyingPolicies
        Throw New NotImplementedException()
    End Function
    Private Function EndLookupUnderlyingPolicies(ByVal e As IAsyncResult) As LookupUnderlyingPolicies.Response Implements IPolicyService.EndLookupUnderlyingPolicies
        Throw New NotImplementedException()
    End Function
    Private Function ImportUnderlyingPolicies(ByVal request As ImportUnderlyingPolicies.Request) As ImportUnderlyingPolicies.Response Implements IPolicyService.ImportUnderlyingPolicies
        Throw New NotImplementedException()
    End Function
    Private Function BeginImportUnderlyingPolicies(ByVal request As ImportUnderlyingPolicies.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginImportUnderlyingPolicies
        Throw New NotImplementedException()
    End Function
    Private Function EndImportUnderlyingPolicies(ByVal e As IAsyncResult) As ImportUnderlyingPolicies.Response Implements IPolicyService.EndImportUnderlyingPolicies
        Throw New NotImplementedException()
    End Function
    Private Function GetPolicySummary(ByVal request As GetPolicySummary.Request) As GetPolicySummary.Response Implements IPolicyService.GetPolicySummary
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetPolicySummary(ByVal request As GetPolicySummary.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetPolicySummary
        Throw New NotImplementedException()
    End Function
    Private Function EndGetPolicySummary(ByVal e As IAsyncResult) As GetPolicySummary.Response Implements IPolicyService.EndGetPolicySummary
        Throw New NotImplementedException()
    End Function
    Private Function GetPolicyHistory(ByVal request As GetPolicyHistory.Request) As GetPolicyHistory.Response Implements IPolicyService.GetPolicyHistory
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetPolicyHistory(ByVal request As GetPolicyHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetPolicyHistory
        Throw New NotImplementedException()
    End Function
    Private Function EndGetPolicyHistory(ByVal e As IAsyncResult) As GetPolicyHistory.Response Implements IPolicyService.EndGetPolicyHistory
        Throw New NotImplementedException()
    End Function
    Private Function PolicyHasOOSCancelReinstate(ByVal request As PolicyHasOOSCancelReinstate.Request) As PolicyHasOOSCancelReinstate.Response Implements IPolicyService.PolicyHasOOSCancelReinstate
        Throw New NotImplementedException()
    End Function
    Private Function BeginPolicyHasOOSCancelReinstate(ByVal request As PolicyHasOOSCancelReinstate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginPolicyHasOOSCancelReinstate
        Throw New NotImplementedException()
    End Function
    Private Function EndPolicyHasOOSCancelReinstate(ByVal e As IAsyncResult) As PolicyHasOOSCancelReinstate.Response Implements IPolicyService.EndPolicyHasOOSCancelReinstate
        Throw New NotImplementedException()
    End Function
    Private Function LoadTransactions(ByVal request As LoadTransactions.Request) As LoadTransactions.Response Implements IPolicyService.LoadTransactions
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadTransactions(ByVal request As LoadTransactions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadTransactions
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadTransactions(ByVal e As IAsyncResult) As LoadTransactions.Response Implements IPolicyService.EndLoadTransactions
        Throw New NotImplementedException()
    End Function
    Private Function LoadDetail(ByVal request As LoadDetail.Request) As LoadDetail.Response Implements IPolicyService.LoadDetail
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadDetail(ByVal request As LoadDetail.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadDetail
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadDetail(ByVal e As IAsyncResult) As LoadDetail.Response Implements IPolicyService.EndLoadDetail
        Throw New NotImplementedException()
    End Function
    Private Function BeginRate(ByVal request As Rate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginRate
        Throw New NotImplementedException()
    End Function
    Private Function EndRate(ByVal e As IAsyncResult) As Rate.Response Implements IPolicyService.EndRate
        Throw New NotImplementedException()
    End Function
    Private Function RateOnly(ByVal request As RateOnly.Request) As RateOnly.Response Implements IPolicyService.RateOnly
        Throw New NotImplementedException()
    End Function
    Private Function BeginRateOnly(ByVal request As RateOnly.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginRateOnly
        Throw New NotImplementedException()
    End Function
    Private Function EndRateOnly(ByVal e As IAsyncResult) As RateOnly.Response Implements IPolicyService.EndRateOnly
        Throw New NotImplementedException()
    End Function
    Private Function BeginIssue(ByVal request As Issue.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginIssue
        Throw New NotImplementedException()
    End Function
    Private Function EndIssue(ByVal e As IAsyncResult) As Issue.Response Implements IPolicyService.EndIssue
        Throw New NotImplementedException()
    End Function
    Private Function IssueByPolicyId(ByVal request As IssueByPolicyId.Request) As IssueByPolicyId.Response Implements IPolicyService.IssueByPolicyId
        Throw New NotImplementedException()
    End Function
    Private Function BeginIssueByPolicyId(ByVal request As IssueByPolicyId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginIssueByPolicyId
        Throw New NotImplementedException()
    End Function
    Private Function EndIssueByPolicyId(ByVal e As IAsyncResult) As IssueByPolicyId.Response Implements IPolicyService.EndIssueByPolicyId
        Throw New NotImplementedException()
    End Function
    Private Function Binder(ByVal request As Binder.Request) As Binder.Response Implements IPolicyService.Binder
        Throw New NotImplementedException()
    End Function
    Private Function BeginBinder(ByVal request As Binder.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginBinder
        Throw New NotImplementedException()
    End Function
    Private Function EndBinder(ByVal e As IAsyncResult) As Binder.Response Implements IPolicyService.EndBinder
        Throw New NotImplementedException()
    End Function
    Private Function LoadValidation(ByVal request As LoadValidation.Request) As LoadValidation.Response Implements IPolicyService.LoadValidation
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadValidation(ByVal request As LoadValidation.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadValidation
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadValidation(ByVal e As IAsyncResult) As LoadValidation.Response Implements IPolicyService.EndLoadValidation
        Throw New NotImplementedException()
    End Function
    Private Function SubmitApplication(ByVal request As SubmitApplication.Request) As SubmitApplication.Response Implements IPolicyService.SubmitApplication
        Throw New NotImplementedException()
    End Function
    Private Function BeginSubmitApplication(ByVal request As SubmitApplication.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSubmitApplication
        Throw New NotImplementedException()
    End Function
    Private Function EndSubmitApplication(ByVal e As IAsyncResult) As SubmitApplication.Response Implements IPolicyService.EndSubmitApplication
        Throw New NotImplementedException()
    End Function
    Private Function GetVersionToSubmit(ByVal request As GetVersionToSubmit.Request) As GetVersionToSubmit.Response Implements IPolicyService.GetVersionToSubmit
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetVersionToSubmit(ByVal request As GetVersionToSubmit.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetVersionToSubmit
        Throw New NotImplementedException()
    End Function
    Private Function EndGetVersionToSubmit(ByVal e As IAsyncResult) As GetVersionToSubmit.Response Implements IPolicyService.EndGetVersionToSubmit
        Throw New NotImplementedException()
    End Function
    Private Function GetNewPolicyOrQuoteNumber(ByVal request As GetNewPolicyOrQuoteNumber.Request) As GetNewPolicyOrQuoteNumber.Response Implements IPolicyService.GetNewPolicyOrQuoteNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetNewPolicyOrQuoteNumber(ByVal request As GetNewPolicyOrQuoteNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetNewPolicyOrQuoteNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndGetNewPolicyOrQuoteNumber(ByVal e As IAsyncResult) As GetNewPolicyOrQuoteNumber.Response Implements IPolicyService.EndGetNewPolicyOrQuoteNumber
        Throw New NotImplementedException()
    End Function
    Private Function CopyQuoteToNewQuote(ByVal request As CopyQuoteToNewQuote.Request) As CopyQuoteToNewQuote.Response Implements IPolicyService.CopyQuoteToNewQuote
        Throw New NotImplementedException()
    End Function
    Private Function BeginCopyQuoteToNewQuote(ByVal request As CopyQuoteToNewQuote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginCopyQuoteToNewQuote
        Throw New NotImplementedException()
    End Function
    Private Function EndCopyQuoteToNewQuote(ByVal e As IAsyncResult) As CopyQuoteToNewQuote.Response Implements IPolicyService.EndCopyQuoteToNewQuote
        Throw New NotImplementedException()
    End Function
    Private Function ConvertPolicyForRenewal(ByVal request As ConvertPolicyForRenewal.Request) As ConvertPolicyForRenewal.Response Implements IPolicyService.ConvertPolicyForRenewal
        Throw New NotImplementedException()
    End Function
    Private Function BeginConvertPolicyForRenewal(ByVal request As ConvertPolicyForRenewal.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginConvertPolicyForRenewal
        Throw New NotImplementedException()
    End Function
    Private Function EndConvertPolicyForRenewal(ByVal e As IAsyncResult) As ConvertPolicyForRenewal.Response Implements IPolicyService.EndConvertPolicyForRenewal
        Throw New NotImplementedException()
    End Function
    Private Function ConvertPolicyFromQuoteToApplication(ByVal request As ConvertPolicyFromQuoteToApplication.Request) As ConvertPolicyFromQuoteToApplication.Response Implements IPolicyService.ConvertPolicyFromQuoteToApplication
        Throw New NotImplementedException()
    End Function
    Private Function BeginConvertPolicyFromQuoteToApplication(ByVal request As ConvertPolicyFromQuoteToApplication.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginConvertPolicyFromQuoteToApplication
        Throw New NotImplementedException()
    End Function
    Private Function EndConvertPolicyFromQuoteToApplication(ByVal e As IAsyncResult) As ConvertPolicyFromQuoteToApplication.Response Implements IPolicyService.EndConvertPolicyFromQuoteToApplication
        Throw New NotImplementedException()
    End Function
    Private Function RouteQuoteToUnderwriting(ByVal request As RouteQuoteToUnderwriting.Request) As RouteQuoteToUnderwriting.Response Implements IPolicyService.RouteQuoteToUnderwriting
        Throw New NotImplementedException()
    End Function
    Private Function BeginRouteQuoteToUnderwriting(ByVal request As RouteQuoteToUnderwriting.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginRouteQuoteToUnderwriting
        Throw New NotImplementedException()
    End Function
    Private Function EndRouteQuoteToUnderwriting(ByVal e As IAsyncResult) As RouteQuoteToUnderwriting.Response Implements IPolicyService.EndRouteQuoteToUnderwriting
        Throw New NotImplementedException()
    End Function
    Private Function PromoteQuoteToPending(ByVal request As PromoteQuoteToPending.Request) As PromoteQuoteToPending.Response Implements IPolicyService.PromoteQuoteToPending
        Throw New NotImplementedException()
    End Function
    Private Function BeginPromoteQuoteToPending(ByVal request As PromoteQuoteToPending.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginPromoteQuoteToPending
        Throw New NotImplementedException()
    End Function
    Private Function EndPromoteQuoteToPending(ByVal e As IAsyncResult) As PromoteQuoteToPending.Response Implements IPolicyService.EndPromoteQuoteToPending
        Throw New NotImplementedException()
    End Function
    Private Function DemotePendingToQuote(ByVal request As DemotePendingToQuote.Request) As DemotePendingToQuote.Response Implements IPolicyService.DemotePendingToQuote
        Throw New NotImplementedException()
    End Function
    Private Function BeginDemotePendingToQuote(ByVal request As DemotePendingToQuote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginDemotePendingToQuote
        Throw New NotImplementedException()
    End Function
    Private Function EndDemotePendingToQuote(ByVal e As IAsyncResult) As DemotePendingToQuote.Response Implements IPolicyService.EndDemotePendingToQuote
        Throw New NotImplementedException()
    End Function
    Private Function DeleteQuote(ByVal request As DeleteQuote.Request) As DeleteQuote.Response Implements IPolicyService.DeleteQuote
        Throw New NotImplementedException()
    End Function
    Private Function BeginDeleteQuote(ByVal request As DeleteQuote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginDeleteQuote
        Throw New NotImplementedException()
    End Function
    Private Function EndDeleteQuote(ByVal e As IAsyncResult) As DeleteQuote.Response Implements IPolicyService.EndDeleteQuote
        Throw New NotImplementedException()
    End Function
    Private Function DefaultSubmitInfo(ByVal request As DefaultSubmitInfo.Request) As DefaultSubmitInfo.Response Implements IPolicyService.DefaultSubmitInfo
        Throw New NotImplementedException()
    End Function
    Private Function Tiering(ByVal request As Tiering.Request) As Tiering.Response Implements IPolicyService.Tiering
        Throw New NotImplementedException()
    End Function
    Private Function BeginTiering(ByVal request As Tiering.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginTiering
        Throw New NotImplementedException()
    End Function
    Private Function EndTiering(ByVal e As IAsyncResult) As Tiering.Response Implements IPolicyService.EndTiering
        Throw New NotImplementedException()
    End Function
    Private Function LoadRecentPolicyListForUser(ByVal request As LoadRecentPolicyListForUser.Request) As LoadRecentPolicyListForUser.Response Implements IPolicyService.LoadRecentPolicyListForUser
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadRecentPolicyListForUser(ByVal request As LoadRecentPolicyListForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadRecentPolicyListForUser
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadRecentPolicyListForUser(ByVal e As IAsyncResult) As LoadRecentPolicyListForUser.Response Implements IPolicyService.EndLoadRecentPolicyListForUser
        Throw New NotImplementedException()
    End Function
    Private Function SaveRecentPolicyForUser(ByVal request As SaveRecentPolicyForUser.Request) As SaveRecentPolicyForUser.Response Implements IPolicyService.SaveRecentPolicyForUser
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveRecentPolicyForUser(ByVal request As SaveRecentPolicyForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveRecentPolicyForUser
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveRecentPolicyForUser(ByVal e As IAsyncResult) As SaveRecentPolicyForUser.Response Implements IPolicyService.EndSaveRecentPolicyForUser
        Throw New NotImplementedException()
    End Function
    Private Function LoadThirdPartyDesignee(ByVal request As LoadThirdPartyDesignee.Request) As LoadThirdPartyDesignee.Response Implements IPolicyService.LoadThirdPartyDesignee
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadThirdPartyDesignee(ByVal request As LoadThirdPartyDesignee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadThirdPartyDesignee
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadThirdPartyDesignee(ByVal e As IAsyncResult) As LoadThirdPartyDesignee.Response Implements IPolicyService.EndLoadThirdPartyDesignee
        Throw New NotImplementedException()
    End Function
    Private Function SaveThirdPartyDesignee(ByVal request As SaveThirdPartyDesignee.Request) As SaveThirdPartyDesignee.Response Implements IPolicyService.SaveThirdPartyDesignee
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveThirdPartyDesignee(ByVal request As SaveThirdPartyDesignee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveThirdPartyDesignee
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveThirdPartyDesignee(ByVal e As IAsyncResult) As SaveThirdPartyDesignee.Response Implements IPolicyService.EndSaveThirdPartyDesignee
        Throw New NotImplementedException()
    End Function
    Private Function LoadRecentBillingListForUser(ByVal request As LoadRecentBillingListForUser.Request) As LoadRecentBillingListForUser.Response Implements IPolicyService.LoadRecentBillingListForUser
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadRecentBillingListForUser(ByVal request As LoadRecentBillingListForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadRecentBillingListForUser
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadRecentBillingListForUser(ByVal e As IAsyncResult) As LoadRecentBillingListForUser.Response Implements IPolicyService.EndLoadRecentBillingListForUser
        Throw New NotImplementedException()
    End Function
    Private Function SaveRecentBillingForUser(ByVal request As SaveRecentBillingForUser.Request) As SaveRecentBillingForUser.Response Implements IPolicyService.SaveRecentBillingForUser
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveRecentBillingForUser(ByVal request As SaveRecentBillingForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveRecentBillingForUser
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveRecentBillingForUser(ByVal e As IAsyncResult) As SaveRecentBillingForUser.Response Implements IPolicyService.EndSaveRecentBillingForUser
        Throw New NotImplementedException()
    End Function
    Private Function GetPolicyIdAndNumForBillingAccount(ByVal request As GetPolicyIdAndNumForBillingAccount.Request) As GetPolicyIdAndNumForBillingAccount.Response Implements IPolicyService.GetPolicyIdAndNumForBillingAccount
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetPolicyIdAndNumForBillingAccount(ByVal request As GetPolicyIdAndNumForBillingAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetPolicyIdAndNumForBillingAccount
        Throw New NotImplementedException()
    End Function
    Private Function EndGetPolicyIdAndNumForBillingAccount(ByVal e As IAsyncResult) As GetPolicyIdAndNumForBillingAccount.Response Implements IPolicyService.EndGetPolicyIdAndNumForBillingAccount
        Throw New NotImplementedException()
    End Function
    Private Function GetPolicyIdAndNumForPolicyNumber(ByVal request As GetPolicyIdAndNumForPolicyNumber.Request) As GetPolicyIdAndNumForPolicyNumber.Response Implements IPolicyService.GetPolicyIdAndNumForPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetPolicyIdAndNumForPolicyNumber(ByVal request As GetPolicyIdAndNumForPolicyNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetPolicyIdAndNumForPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndGetPolicyIdAndNumForPolicyNumber(ByVal e As IAsyncResult) As GetPolicyIdAndNumForPolicyNumber.Response Implements IPolicyService.EndGetPolicyIdAndNumForPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function SaveTransRemark(ByVal request As SaveTransRemark.Request) As SaveTransRemark.Response Implements IPolicyService.SaveTransRemark
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveTransRemark(ByVal request As SaveTransRemark.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveTransRemark
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveTransRemark(ByVal e As IAsyncResult) As SaveTransRemark.Response Implements IPolicyService.EndSaveTransRemark
        Throw New NotImplementedException()
    End Function
    Private Function LoadFutureEvents(ByVal request As LoadFutureEvents.Request) As LoadFutureEvents.Response Implements IPolicyService.LoadFutureEvents
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadFutureEvents(ByVal request As LoadFutureEvents.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadFutureEvents
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadFutureEvents(ByVal e As IAsyncResult) As LoadFutureEvents.Response Implements IPolicyService.EndLoadFutureEvents
        Throw New NotImplementedException()
    End Function
    Private Function DeleteFutureEvents(ByVal request As DeleteFutureEvents.Request) As DeleteFutureEvents.Response Implements IPolicyService.DeleteFutureEvents
        Throw New NotImplementedException()
    End Function
    Private Function BeginDeleteFutureEvents(ByVal request As DeleteFutureEvents.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginDeleteFutureEvents
        Throw New NotImplementedException()
    End Function
    Private Function EndDeleteFutureEvents(ByVal e As IAsyncResult) As DeleteFutureEvents.Response Implements IPolicyService.EndDeleteFutureEvents
        Throw New NotImplementedException()
    End Function
    Private Function QueryForPolicyNumber(ByVal request As QueryForPolicyNumber.Request) As QueryForPolicyNumber.Response Implements IPolicyService.QueryForPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginQueryForPolicyNumber(ByVal request As QueryForPolicyNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginQueryForPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndQueryForPolicyNumber(ByVal e As IAsyncResult) As QueryForPolicyNumber.Response Implements IPolicyService.EndQueryForPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function QueryForBillingAccountNumber(ByVal request As QueryForBillingAccountNumber.Request) As QueryForBillingAccountNumber.Response Implements IPolicyService.QueryForBillingAccountNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginQueryForBillingAccountNumber(ByVal request As QueryForBillingAccountNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginQueryForBillingAccountNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndQueryForBillingAccountNumber(ByVal e As IAsyncResult) As QueryForBillingAccountNumber.Response Implements IPolicyService.EndQueryForBillingAccountNumber
        Throw New NotImplementedException()
    End Function
    Private Function GetPolicyMessage(ByVal request As GetPolicyMessage.Request) As GetPolicyMessage.Response Implements IPolicyService.GetPolicyMessage
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetPolicyMessage(ByVal request As GetPolicyMessage.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetPolicyMessage
        Throw New NotImplementedException()
    End Function
    Private Function EndGetPolicyMessage(ByVal e As IAsyncResult) As GetPolicyMessage.Response Implements IPolicyService.EndGetPolicyMessage
        Throw New NotImplementedException()
    End Function
    Private Function LoadCoveragePlans(ByVal request As LoadCoveragePlans.Request) As LoadCoveragePlans.Response Implements IPolicyService.LoadCoveragePlans
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadCoveragePlans(ByVal request As LoadCoveragePlans.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadCoveragePlans
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadCoveragePlans(ByVal e As IAsyncResult) As LoadCoveragePlans.Response Implements IPolicyService.EndLoadCoveragePlans
        Throw New NotImplementedException()
    End Function
    Private Function LoadCoveragePlanDefaults(ByVal request As LoadCoveragePlanDefaults.Request) As LoadCoveragePlanDefaults.Response Implements IPolicyService.LoadCoveragePlanDefaults
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadCoveragePlanDefaults(ByVal request As LoadCoveragePlanDefaults.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadCoveragePlanDefaults
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadCoveragePlanDefaults(ByVal e As IAsyncResult) As LoadCoveragePlanDefaults.Response Implements IPolicyService.EndLoadCoveragePlanDefaults
        Throw New NotImplementedException()
    End Function
    Private Function GetAddress(ByVal request As GetAddress.Request) As GetAddress.Response Implements IPolicyService.GetAddress
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetAddress(ByVal request As GetAddress.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetAddress
        Throw New NotImplementedException()
    End Function
    Private Function EndGetAddress(ByVal e As IAsyncResult) As GetAddress.Response Implements IPolicyService.EndGetAddress
        Throw New NotImplementedException()
    End Function
    Private Function GetAgencyData(ByVal request As GetAgencyData.Request) As GetAgencyData.Response Implements IPolicyService.GetAgencyData
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetAgencyData(ByVal request As GetAgencyData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetAgencyData
        Throw New NotImplementedException()
    End Function
    Private Function EndGetAgencyData(ByVal e As IAsyncResult) As GetAgencyData.Response Implements IPolicyService.EndGetAgencyData
        Throw New NotImplementedException()
    End Function
    Private Function GetPreviousPolicyHistory(ByVal request As GetPreviousPolicyHistory.Request) As GetPreviousPolicyHistory.Response Implements IPolicyService.GetPreviousPolicyHistory
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetPreviousPolicyHistory(ByVal request As GetPreviousPolicyHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetPreviousPolicyHistory
        Throw New NotImplementedException()
    End Function
    Private Function EndGetPreviousPolicyHistory(ByVal e As IAsyncResult) As GetPreviousPolicyHistory.Response Implements IPolicyService.EndGetPreviousPolicyHistory
        Throw New NotImplementedException()
    End Function
    Private Function GetTerritoryData(ByVal request As GetTerritoryData.Request) As GetTerritoryData.Response Implements IPolicyService.GetTerritoryData
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetTerritoryData(ByVal request As GetTerritoryData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetTerritoryData
        Throw New NotImplementedException()
    End Function
    Private Function EndGetTerritoryData(ByVal e As IAsyncResult) As GetTerritoryData.Response Implements IPolicyService.EndGetTerritoryData
        Throw New NotImplementedException()
    End Function
    Private Function GetNAICSData(ByVal request As GetNAICSData.Request) As GetNAICSData.Response Implements IPolicyService.GetNAICSData
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetNAICSData(ByVal request As GetNAICSData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetNAICSData
        Throw New NotImplementedException()
    End Function
    Private Function EndGetNAICSData(ByVal e As IAsyncResult) As GetNAICSData.Response Implements IPolicyService.EndGetNAICSData
        Throw New NotImplementedException()
    End Function
    Private Function IsNewTEffDateValid(ByVal request As IsNewTEffDateValid.Request) As IsNewTEffDateValid.Response Implements IPolicyService.IsNewTEffDateValid
        Throw New NotImplementedException()
    End Function
    Private Function BeginIsNewTEffDateValid(ByVal request As IsNewTEffDateValid.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginIsNewTEffDateValid
        Throw New NotImplementedException()
    End Function
    Private Function EndIsNewTEffDateValid(ByVal e As IAsyncResult) As IsNewTEffDateValid.Response Implements IPolicyService.EndIsNewTEffDateValid
        Throw New NotImplementedException()
    End Function
    Private Function VerifyUserCanSaveIssue(ByVal request As VerifyUserCanSaveIssue.Request) As VerifyUserCanSaveIssue.Response Implements IPolicyService.VerifyUserCanSaveIssue
        Throw New NotImplementedException()
    End Function
    Private Function BeginVerifyUserCanSaveIssue(ByVal request As VerifyUserCanSaveIssue.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginVerifyUserCanSaveIssue
        Throw New NotImplementedException()
    End Function
    Private Function EndVerifyUserCanSaveIssue(ByVal e As IAsyncResult) As VerifyUserCanSaveIssue.Response Implements IPolicyService.EndVerifyUserCanSaveIssue
        Throw New NotImplementedException()
    End Function
    Private Function GetFirstWrittenDate(ByVal request As GetFirstWrittenDate.Request) As GetFirstWrittenDate.Response Implements IPolicyService.GetFirstWrittenDate
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetFirstWrittenDate(ByVal request As GetFirstWrittenDate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetFirstWrittenDate
        Throw New NotImplementedException()
    End Function
    Private Function EndGetFirstWrittenDate(ByVal e As IAsyncResult) As GetFirstWrittenDate.Response Implements IPolicyService.EndGetFirstWrittenDate
        Throw New NotImplementedException()
    End Function
    Private Function GetNewPolicyLinkNumber(ByVal request As GetNewPolicyLinkNumber.Request) As GetNewPolicyLinkNumber.Response Implements IPolicyService.GetNewPolicyLinkNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetNewPolicyLinkNumber(ByVal request As GetNewPolicyLinkNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetNewPolicyLinkNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndGetNewPolicyLinkNumber(ByVal e As IAsyncResult) As GetNewPolicyLinkNumber.Response Implements IPolicyService.EndGetNewPolicyLinkNumber
        Throw New NotImplementedException()
    End Function
    Private Function GetVersionIdByPolicyNumber(ByVal request As GetVersionIdByPolicyNumber.Request) As GetVersionIdByPolicyNumber.Response Implements IPolicyService.GetVersionIdByPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetVersionIdByPolicyNumber(ByVal request As GetVersionIdByPolicyNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetVersionIdByPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndGetVersionIdByPolicyNumber(ByVal e As IAsyncResult) As GetVersionIdByPolicyNumber.Response Implements IPolicyService.EndGetVersionIdByPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function CreateNewPackageParts(ByVal request As CreateNewPackageParts.Request) As CreateNewPackageParts.Response Implements IPolicyService.CreateNewPackageParts
        Throw New NotImplementedException()
    End Function
    Private Function BeginCreateNewPackageParts(ByVal request As CreateNewPackageParts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginCreateNewPackageParts
        Throw New NotImplementedException()
    End Function
    Private Function EndCreateNewPackageParts(ByVal e As IAsyncResult) As CreateNewPackageParts.Response Implements IPolicyService.EndCreateNewPackageParts
        Throw New NotImplementedException()
    End Function
    Private Function GetValidPackagePartTypes(ByVal request As GetValidPackagePartTypes.Request) As GetValidPackagePartTypes.Response Implements IPolicyService.GetValidPackagePartTypes
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetValidPackagePartTypes(ByVal request As GetValidPackagePartTypes.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetValidPackagePartTypes
        Throw New NotImplementedException()
    End Function
    Private Function EndGetValidPackagePartTypes(ByVal e As IAsyncResult) As GetValidPackagePartTypes.Response Implements IPolicyService.EndGetValidPackagePartTypes
        Throw New NotImplementedException()
    End Function
    Private Function GetVersionIdByPolicyId(ByVal request As GetVersionIdByPolicyId.Request) As GetVersionIdByPolicyId.Response Implements IPolicyService.GetVersionIdByPolicyId
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetVersionIdByPolicyId(ByVal request As GetVersionIdByPolicyId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetVersionIdByPolicyId
        Throw New NotImplementedException()
    End Function
    Private Function EndGetVersionIdByPolicyId(ByVal e As IAsyncResult) As GetVersionIdByPolicyId.Response Implements IPolicyService.EndGetVersionIdByPolicyId
        Throw New NotImplementedException()
    End Function
    Private Function GetClientPolicyInfo(ByVal request As GetClientPolicyInfo.Request) As GetClientPolicyInfo.Response Implements IPolicyService.GetClientPolicyInfo
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetClientPolicyInfo(ByVal request As GetClientPolicyInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetClientPolicyInfo
        Throw New NotImplementedException()
    End Function
    Private Function EndGetClientPolicyInfo(ByVal e As IAsyncResult) As GetClientPolicyInfo.Response Implements IPolicyService.EndGetClientPolicyInfo
        Throw New NotImplementedException()
    End Function
    Private Function ApplyExperienceModificationFactor(ByVal request As ApplyExperienceModificationFactor.Request) As ApplyExperienceModificationFactor.Response Implements IPolicyService.ApplyExperienceModificationFactor
        Throw New NotImplementedException()
    End Function
    Private Function BeginApplyExperienceModificationFactor(ByVal request As ApplyExperienceModificationFactor.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginApplyExperienceModificationFactor
        Throw New NotImplementedException()
    End Function
    Private Function EndApplyExperienceModificationFactor(ByVal e As IAsyncResult) As ApplyExperienceModificationFactor.Response Implements IPolicyService.EndApplyExperienceModificationFactor
        Throw New NotImplementedException()
    End Function
    Private Function LoadExperienceModification(ByVal request As LoadExperienceModification.Request) As LoadExperienceModification.Response Implements IPolicyService.LoadExperienceModification
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadExperienceModification(ByVal request As LoadExperienceModification.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadExperienceModification
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadExperienceModification(ByVal e As IAsyncResult) As LoadExperienceModification.Response Implements IPolicyService.EndLoadExperienceModification
        Throw New NotImplementedException()
    End Function
    Private Function SaveExperienceModification(ByVal request As SaveExperienceModification.Request) As SaveExperienceModification.Response Implements IPolicyService.SaveExperienceModification
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveExperienceModification(ByVal request As SaveExperienceModification.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveExperienceModification
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveExperienceModification(ByVal e As IAsyncResult) As SaveExperienceModification.Response Implements IPolicyService.EndSaveExperienceModification
        Throw New NotImplementedException()
    End Function
    Private Function LoadProblemPolicyAccounts(ByVal request As LoadProblemPolicyAccounts.Request) As LoadProblemPolicyAccounts.Response Implements IPolicyService.LoadProblemPolicyAccounts
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadProblemPolicyAccounts(ByVal request As LoadProblemPolicyAccounts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadProblemPolicyAccounts
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadProblemPolicyAccounts(ByVal e As IAsyncResult) As LoadProblemPolicyAccounts.Response Implements IPolicyService.EndLoadProblemPolicyAccounts
        Throw New NotImplementedException()
    End Function
    Private Function SaveProblemPolicyAccounts(ByVal request As SaveProblemPolicyAccounts.Request) As SaveProblemPolicyAccounts.Response Implements IPolicyService.SaveProblemPolicyAccounts
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveProblemPolicyAccounts(ByVal request As SaveProblemPolicyAccounts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveProblemPolicyAccounts
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveProblemPolicyAccounts(ByVal e As IAsyncResult) As SaveProblemPolicyAccounts.Response Implements IPolicyService.EndSaveProblemPolicyAccounts
        Throw New NotImplementedException()
    End Function
    Private Function LoadPolicyAuditList(ByVal request As LoadPolicyAuditList.Request) As LoadPolicyAuditList.Response Implements IPolicyService.LoadPolicyAuditList
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadPolicyAuditList(ByVal request As LoadPolicyAuditList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadPolicyAuditList
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadPolicyAuditList(ByVal e As IAsyncResult) As LoadPolicyAuditList.Response Implements IPolicyService.EndLoadPolicyAuditList
        Throw New NotImplementedException()
    End Function
    Private Function LoadPolicyAudits(ByVal request As LoadPolicyAudits.Request) As LoadPolicyAudits.Response Implements IPolicyService.LoadPolicyAudits
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadPolicyAudits(ByVal request As LoadPolicyAudits.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadPolicyAudits
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadPolicyAudits(ByVal e As IAsyncResult) As LoadPolicyAudits.Response Implements IPolicyService.EndLoadPolicyAudits
        Throw New NotImplementedException()
    End Function
    Private Function SavePolicyAudits(ByVal request As SavePolicyAudits.Request) As SavePolicyAudits.Response Implements IPolicyService.SavePolicyAudits
        Throw New NotImplementedException()
    End Function
    Private Function BeginSavePolicyAudits(ByVal request As SavePolicyAudits.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSavePolicyAudits
        Throw New NotImplementedException()
    End Function
    Private Function EndSavePolicyAudits(ByVal e As IAsyncResult) As SavePolicyAudits.Response Implements IPolicyService.EndSavePolicyAudits
        Throw New NotImplementedException()
    End Function
    Private Function AttachForms(ByVal request As AttachForms.Request) As AttachForms.Response Implements IPolicyService.AttachForms
        Throw New NotImplementedException()
    End Function
    Private Function BeginAttachForms(ByVal request As AttachForms.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginAttachForms
        Throw New NotImplementedException()
    End Function
    Private Function EndAttachForms(ByVal e As IAsyncResult) As AttachForms.Response Implements IPolicyService.EndAttachForms
        Throw New NotImplementedException()
    End Function
    Private Function LoadRenewalUnderwriting(ByVal request As LoadRenewalUnderwriting.Request) As LoadRenewalUnderwriting.Response Implements IPolicyService.LoadRenewalUnderwriting
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadRenewalUnderwriting(ByVal request As LoadRenewalUnderwriting.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadRenewalUnderwriting
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadRenewalUnderwriting(ByVal e As IAsyncResult) As LoadRenewalUnderwriting.Response Implements IPolicyService.EndLoadRenewalUnderwriting
        Throw New NotImplementedException()
    End Function
    Private Function LoadSummaryOfChanges(ByVal request As LoadSummaryOfChanges.Request) As LoadSummaryOfChanges.Response Implements IPolicyService.LoadSummaryOfChanges
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadSummaryOfChanges(ByVal request As LoadSummaryOfChanges.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadSummaryOfChanges
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadSummaryOfChanges(ByVal e As IAsyncResult) As LoadSummaryOfChanges.Response Implements IPolicyService.EndLoadSummaryOfChanges
        Throw New NotImplementedException()
    End Function
    Private Function PolicyImageCompare(ByVal request As PolicyImageCompare.Request) As PolicyImageCompare.Response Implements IPolicyService.PolicyImageCompare
        Throw New NotImplementedException()
    End Function
    Private Function BeginPolicyImageCompare(ByVal request As PolicyImageCompare.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginPolicyImageCompare
        Throw New NotImplementedException()
    End Function
    Private Function EndPolicyImageCompare(ByVal e As IAsyncResult) As PolicyImageCompare.Response Implements IPolicyService.EndPolicyImageCompare
        Throw New NotImplementedException()
    End Function
    Private Function LoadInspection(ByVal request As LoadInspection.Request) As LoadInspection.Response Implements IPolicyService.LoadInspection
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadInspection(ByVal request As LoadInspection.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadInspection
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadInspection(ByVal e As IAsyncResult) As LoadInspection.Response Implements IPolicyService.EndLoadInspection
        Throw New NotImplementedException()
    End Function
    Private Function LoadMIBInspections(ByVal request As LoadMIBInspections.Request) As LoadMIBInspections.Response Implements IPolicyService.LoadMIBInspections
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadMIBInspections(ByVal request As LoadMIBInspections.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadMIBInspections
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadMIBInspections(ByVal e As IAsyncResult) As LoadMIBInspections.Response Implements IPolicyService.EndLoadMIBInspections
        Throw New NotImplementedException()
    End Function
    Private Function SaveMIBInspection(ByVal request As SaveMIBInspection.Request) As SaveMIBInspection.Response Implements IPolicyService.SaveMIBInspection
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveMIBInspections(ByVal request As SaveMIBInspection.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveMIBInspections
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveMIBInspections(ByVal e As IAsyncResult) As SaveMIBInspection.Response Implements IPolicyService.EndSaveMIBInspections
        Throw New NotImplementedException()
    End Function
    Private Function LogClientRulesActivity(ByVal request As LogClientRulesActivity.Request) As LogClientRulesActivity.Response Implements IPolicyService.LogClientRulesActivity
        Throw New NotImplementedException()
    End Function
    Private Function BeginLogClientRulesActivity(ByVal request As LogClientRulesActivity.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLogClientRulesActivity
        Throw New NotImplementedException()
    End Function
    Private Function EndLogClientRulesActivity(ByVal e As IAsyncResult) As LogClientRulesActivity.Response Implements IPolicyService.EndLogClientRulesActivity
        Throw New NotImplementedException()
    End Function
    Private Function SaveInspection(ByVal request As SaveInspection.Request) As SaveInspection.Response Implements IPolicyService.SaveInspection
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveInspection(ByVal request As SaveInspection.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveInspection
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveInspection(ByVal e As IAsyncResult) As SaveInspection.Response Implements IPolicyService.EndSaveInspection
        Throw New NotImplementedException()
    End Function
    Private Function ProcessAACS(ByVal request As ProcessAACS.Request) As ProcessAACS.Response Implements IPolicyService.ProcessAACS
        Throw New NotImplementedException()
    End Function
    Private Function BeginProcessAACS(ByVal request As ProcessAACS.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginProcessAACS
        Throw New NotImplementedException()
    End Function
    Private Function EndProcessAACS(ByVal e As IAsyncResult) As ProcessAACS.Response Implements IPolicyService.EndProcessAACS
        Throw New NotImplementedException()
    End Function
    Private Function ValidateApplication(ByVal request As ValidateApplication.Request) As ValidateApplication.Response Implements IPolicyService.ValidateApplication
        Throw New NotImplementedException()
    End Function
    Private Function BeginValidateApplication(ByVal request As ValidateApplication.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginValidateApplication
        Throw New NotImplementedException()
    End Function
    Private Function EndValidateApplication(ByVal e As IAsyncResult) As ValidateApplication.Response Implements IPolicyService.EndValidateApplication
        Throw New NotImplementedException()
    End Function
    Private Function SubmitRate(ByVal request As SubmitRate.Request) As SubmitRate.Response Implements IPolicyService.SubmitRate
        Throw New NotImplementedException()
    End Function
    Private Function BeginSubmitRate(ByVal request As SubmitRate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSubmitRate
        Throw New NotImplementedException()
    End Function
    Private Function EndSubmitRate(ByVal e As IAsyncResult) As SubmitRate.Response Implements IPolicyService.EndSubmitRate
        Throw New NotImplementedException()
    End Function
    Private Function GetPendingOrQuoteImageByPolicyIdAndOrImageNum(ByVal request As GetPendingOrQuoteImageByPolicyIdAndOrImageNum.Request) As GetPendingOrQuoteImageByPolicyIdAndOrImageNum.Response Implements IPolicyService.GetPendingOrQuoteImageByPolicyIdAndOrImageNum
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetPendingOrQuoteImageByPolicyIdAndOrImageNum(ByVal request As GetPendingOrQuoteImageByPolicyIdAndOrImageNum.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetPendingOrQuoteImageByPolicyIdAndOrImageNum
        Throw New NotImplementedException()
    End Function
    Private Function EndGetPendingOrQuoteImageByPolicyIdAndOrImageNum(ByVal e As IAsyncResult) As GetPendingOrQuoteImageByPolicyIdAndOrImageNum.Response Implements IPolicyService.EndGetPendingOrQuoteImageByPolicyIdAndOrImageNum
        Throw New NotImplementedException()
    End Function
    Private Function HasPendingOrQuoteImageByPolicyId(ByVal request As HasPendingOrQuoteImageByPolicyId.Request) As HasPendingOrQuoteImageByPolicyId.Response Implements IPolicyService.HasPendingOrQuoteImageByPolicyId
        Throw New NotImplementedException()
    End Function
    Private Function BeginHasPendingOrQuoteImageByPolicyId(ByVal request As HasPendingOrQuoteImageByPolicyId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginHasPendingOrQuoteImageByPolicyId
        Throw New NotImplementedException()
    End Function
    Private Function EndHasPendingOrQuoteImageByPolicyId(ByVal e As IAsyncResult) As HasPendingOrQuoteImageByPolicyId.Response Implements IPolicyService.EndHasPendingOrQuoteImageByPolicyId
        Throw New NotImplementedException()
    End Function
    Private Function LoadPackagePartList(ByVal request As LoadPackagePartList.Request) As LoadPackagePartList.Response Implements IPolicyService.LoadPackagePartList
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadPackagePartList(ByVal request As LoadPackagePartList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadPackagePartList
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadPackagePartList(ByVal e As IAsyncResult) As LoadPackagePartList.Response Implements IPolicyService.EndLoadPackagePartList
        Throw New NotImplementedException()
    End Function
    Private Function GetVersionIdForPackagePart(ByVal request As GetVersionIdForPackagePart.Request) As GetVersionIdForPackagePart.Response Implements IPolicyService.GetVersionIdForPackagePart
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetVersionIdForPackagePart(ByVal request As GetVersionIdForPackagePart.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetVersionIdForPackagePart
        Throw New NotImplementedException()
    End Function
    Private Function EndGetVersionIdForPackagePart(ByVal e As IAsyncResult) As GetVersionIdForPackagePart.Response Implements IPolicyService.EndGetVersionIdForPackagePart
        Throw New NotImplementedException()
    End Function
    Private Function ImportPackagePart(ByVal request As ImportPackagePart.Request) As ImportPackagePart.Response Implements IPolicyService.ImportPackagePart
        Throw New NotImplementedException()
    End Function
    Private Function BeginImportPackagePart(ByVal request As ImportPackagePart.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginImportPackagePart
        Throw New NotImplementedException()
    End Function
    Private Function EndImportPackagePart(ByVal e As IAsyncResult) As ImportPackagePart.Response Implements IPolicyService.EndImportPackagePart
        Throw New NotImplementedException()
    End Function
    Private Function GetActiveRisksByClientId(ByVal request As GetActiveRisksByClientId.Request) As GetActiveRisksByClientId.Response Implements IPolicyService.GetActiveRisksByClientId
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetActiveRisksByClientId(ByVal request As GetActiveRisksByClientId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetActiveRisksByClientId
        Throw New NotImplementedException()
    End Function
    Private Function EndGetActiveRisksByClientId(ByVal e As IAsyncResult) As GetActiveRisksByClientId.Response Implements IPolicyService.EndGetActiveRisksByClientId
        Throw New NotImplementedException()
    End Function
    Private Function SearchByAdditionalPolicyHolder(ByVal request As SearchByAdditionalPolicyHolder.Request) As SearchByAdditionalPolicyHolder.Response Implements IPolicyService.SearchByAdditionalPolicyHolder
        Throw New NotImplementedException()
    End Function
    Private Function BeginSearchByAdditionalPolicyHolder(ByVal request As SearchByAdditionalPolicyHolder.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSearchByAdditionalPolicyHolder
        Throw New NotImplementedException()
    End Function
    Private Function EndSearchByAdditionalPolicyHolder(ByVal e As IAsyncResult) As SearchByAdditionalPolicyHolder.Response Implements IPolicyService.EndSearchByAdditionalPolicyHolder
        Throw New NotImplementedException()
    End Function
    Private Function SearchByAddress(ByVal request As SearchByAddress.Request) As SearchByAddress.Response Implements IPolicyService.SearchByAddress
        Throw New NotImplementedException()
    End Function
    Private Function BeginSearchByAddress(ByVal request As SearchByAddress.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSearchByAddress
        Throw New NotImplementedException()
    End Function
    Private Function EndSearchByAddress(ByVal e As IAsyncResult) As SearchByAddress.Response Implements IPolicyService.EndSearchByAddress
        Throw New NotImplementedException()
    End Function
    Private Function SearchByDoingBusinessAs(ByVal request As SearchByDoingBusinessAs.Request) As SearchByDoingBusinessAs.Response Implements IPolicyService.SearchByDoingBusinessAs
        Throw New NotImplementedException()
    End Function
    Private Function BeginSearchByDoingBusinessAs(ByVal request As SearchByDoingBusinessAs.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSearchByDoingBusinessAs
        Throw New NotImplementedException()
    End Function
    Private Function EndSearchByDoingBusinessAs(ByVal e As IAsyncResult) As SearchByDoingBusinessAs.Response Implements IPolicyService.EndSearchByDoingBusinessAs
        Throw New NotImplementedException()
    End Function
    Private Function SearchByFullName(ByVal request As SearchByFullName.Request) As SearchByFullName.Response Implements IPolicyService.SearchByFullName
        Throw New NotImplementedException()
    End Function
    Private Function BeginSearchByFullName(ByVal request As SearchByFullName.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSearchByFullName
        Throw New NotImplementedException()
    End Function
    Private Function EndSearchByFullName(ByVal e As IAsyncResult) As SearchByFullName.Response Implements IPolicyService.EndSearchByFullName
        Throw New NotImplementedException()
    End Function
    Private Function SearchByName(ByVal request As SearchByName.Request) As SearchByName.Response Implements IPolicyService.SearchByName
        Throw New NotImplementedException()
    End Function
    Private Function BeginSearchByName(ByVal request As SearchByName.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSearchByName
        Throw New NotImplementedException()
    End Function
    Private Function EndSearchByName(ByVal e As IAsyncResult) As SearchByName.Response Implements IPolicyService.EndSearchByName
        Throw New NotImplementedException()
    End Function
    Private Function SearchByPhoneNumber(ByVal request As SearchByPhoneNumber.Request) As SearchByPhoneNumber.Response Implements IPolicyService.SearchByPhoneNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginSearchByPhoneNumber(ByVal request As SearchByPhoneNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSearchByPhoneNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndSearchByPhoneNumber(ByVal e As IAsyncResult) As SearchByPhoneNumber.Response Implements IPolicyService.EndSearchByPhoneNumber
        Throw New NotImplementedException()
    End Function
    Private Function SearchByPolicyNumber(ByVal request As SearchByPolicyNumber.Request) As SearchByPolicyNumber.Response Implements IPolicyService.SearchByPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginSearchByPolicyNumber(ByVal request As SearchByPolicyNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSearchByPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndSearchByPolicyNumber(ByVal e As IAsyncResult) As SearchByPolicyNumber.Response Implements IPolicyService.EndSearchByPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function SearchByQuoteNumber(ByVal request As SearchByQuoteNumber.Request) As SearchByQuoteNumber.Response Implements IPolicyService.SearchByQuoteNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginSearchByQuoteNumber(ByVal request As SearchByQuoteNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSearchByQuoteNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndSearchByQuoteNumber(ByVal e As IAsyncResult) As SearchByQuoteNumber.Response Implements IPolicyService.EndSearchByQuoteNumber
        Throw New NotImplementedException()
    End Function
    Private Function SearchByLoanNumber(ByVal request As SearchByLoanNumber.Request) As SearchByLoanNumber.Response Implements IPolicyService.SearchByLoanNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginSearchByLoanNumber(ByVal request As SearchByLoanNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSearchByLoanNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndSearchByLoanNumber(ByVal e As IAsyncResult) As SearchByLoanNumber.Response Implements IPolicyService.EndSearchByLoanNumber
        Throw New NotImplementedException()
    End Function
    Private Function SearchByTailNumber(ByVal request As SearchByTailNumber.Request) As SearchByTailNumber.Response Implements IPolicyService.SearchByTailNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginSearchByTailNumber(ByVal request As SearchByTailNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSearchByTailNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndSearchByTailNumber(ByVal e As IAsyncResult) As SearchByTailNumber.Response Implements IPolicyService.EndSearchByTailNumber
        Throw New NotImplementedException()
    End Function
    Private Function SearchByClient(ByVal request As SearchByClient.Request) As SearchByClient.Response Implements IPolicyService.SearchByClient
        Throw New NotImplementedException()
    End Function
    Private Function BeginSearchByClient(ByVal request As SearchByClient.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSearchByClient
        Throw New NotImplementedException()
    End Function
    Private Function EndSearchByClient(ByVal e As IAsyncResult) As SearchByClient.Response Implements IPolicyService.EndSearchByClient
        Throw New NotImplementedException()
    End Function
    Private Function LoadPolicySearchTypeViewableByUserCategoryList(ByVal request As LoadPolicySearchTypeViewableByUserCategoryList.Request) As LoadPolicySearchTypeViewableByUserCategoryList.Response Implements IPolicyService.LoadPolicySearchTypeViewableByUserCategoryList
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadPolicySearchTypeViewableByUserCategoryList(ByVal request As LoadPolicySearchTypeViewableByUserCategoryList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadPolicySearchTypeViewableByUserCategoryList
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadPolicySearchTypeViewableByUserCategoryList(ByVal e As IAsyncResult) As LoadPolicySearchTypeViewableByUserCategoryList.Response Implements IPolicyService.EndLoadPolicySearchTypeViewableByUserCategoryList
        Throw New NotImplementedException()
    End Function
    Private Function SavePolicySearchTypeViewableByUserCategory(ByVal request As SavePolicySearchTypeViewableByUserCategory.Request) As SavePolicySearchTypeViewableByUserCategory.Response Implements IPolicyService.SavePolicySearchTypeViewableByUserCategory
        Throw New NotImplementedException()
    End Function
    Private Function BeginSavePolicySearchTypeViewableByUserCategory(ByVal request As SavePolicySearchTypeViewableByUserCategory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSavePolicySearchTypeViewableByUserCategory
        Throw New NotImplementedException()
    End Function
    Private Function EndSavePolicySearchTypeViewableByUserCategory(ByVal e As IAsyncResult) As SavePolicySearchTypeViewableByUserCategory.Response Implements IPolicyService.EndSavePolicySearchTypeViewableByUserCategory
        Throw New NotImplementedException()
    End Function
    Private Function DeletePolicySearchTypeViewableByUserCategory(ByVal request As DeletePolicySearchTypeViewableByUserCategory.Request) As DeletePolicySearchTypeViewableByUserCategory.Response Implements IPolicyService.DeletePolicySearchTypeViewableByUserCategory
        Throw New NotImplementedException()
    End Function
    Private Function BeginDeletePolicySearchTypeViewableByUserCategory(ByVal request As DeletePolicySearchTypeViewableByUserCategory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginDeletePolicySearchTypeViewableByUserCategory
        Throw New NotImplementedException()
    End Function
    Private Function EndDeletePolicySearchTypeViewableByUserCategory(ByVal e As IAsyncResult) As DeletePolicySearchTypeViewableByUserCategory.Response Implements IPolicyService.EndDeletePolicySearchTypeViewableByUserCategory
        Throw New NotImplementedException()
    End Function
    Private Function SearchByManuallyCreatedClientIdentifier(ByVal request As SearchByManuallyCreatedClientIdentifier.Request) As SearchByManuallyCreatedClientIdentifier.Response Implements IPolicyService.SearchByManuallyCreatedClientIdentifier
        Throw New NotImplementedException()
    End Function
    Private Function BeginSearchByManuallyCreatedClientIdentifier(ByVal request As SearchByManuallyCreatedClientIdentifier.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSearchByManuallyCreatedClientIdentifier
        Throw New NotImplementedException()
    End Function
    Private Function EndSearchByManuallyCreatedClientIdentifier(ByVal e As IAsyncResult) As SearchByManuallyCreatedClientIdentifier.Response Implements IPolicyService.EndSearchByManuallyCreatedClientIdentifier
        Throw New NotImplementedException()
    End Function
    Private Function SearchByCompanionPolicyNumber(ByVal request As SearchByCompanionPolicyNumber.Request) As SearchByCompanionPolicyNumber.Response Implements IPolicyService.SearchByCompanionPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function BeginSearchByCompanionPolicyNumber(ByVal request As SearchByCompanionPolicyNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSearchByCompanionPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function EndSearchByCompanionPolicyNumber(ByVal e As IAsyncResult) As SearchByCompanionPolicyNumber.Response Implements IPolicyService.EndSearchByCompanionPolicyNumber
        Throw New NotImplementedException()
    End Function
    Private Function SearchByEmailAddress(ByVal request As SearchByEmailAddress.Request) As SearchByEmailAddress.Response Implements IPolicyService.SearchByEmailAddress
        Throw New NotImplementedException()
    End Function
    Private Function BeginSearchByEmailAddress(ByVal request As SearchByEmailAddress.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSearchByEmailAddress
        Throw New NotImplementedException()
    End Function
    Private Function EndSearchByEmailAddress(ByVal e As IAsyncResult) As SearchByEmailAddress.Response Implements IPolicyService.EndSearchByEmailAddress
        Throw New NotImplementedException()
    End Function
    Private Function AcceptRejectQuote(ByVal request As AcceptRejectQuote.Request) As AcceptRejectQuote.Response Implements IPolicyService.AcceptRejectQuote
        Throw New NotImplementedException()
    End Function
    Private Function BeginAcceptRejectQuote(ByVal request As AcceptRejectQuote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginAcceptRejectQuote
        Throw New NotImplementedException()
    End Function
    Private Function EndAcceptRejectQuote(ByVal e As IAsyncResult) As AcceptRejectQuote.Response Implements IPolicyService.EndAcceptRejectQuote
        Throw New NotImplementedException()
    End Function
    Private Function LoadOutsideAuditor(ByVal request As LoadOutsideAuditor.Request) As LoadOutsideAuditor.Response Implements IPolicyService.LoadOutsideAuditor
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadOutsideAuditor(ByVal request As LoadOutsideAuditor.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadOutsideAuditor
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadOutsideAuditor(ByVal e As IAsyncResult) As LoadOutsideAuditor.Response Implements IPolicyService.EndLoadOutsideAuditor
        Throw New NotImplementedException()
    End Function
    Private Function LoadOutsideAuditorList(ByVal request As LoadOutsideAuditorList.Request) As LoadOutsideAuditorList.Response Implements IPolicyService.LoadOutsideAuditorList
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadOutsideAuditorList(ByVal request As LoadOutsideAuditorList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadOutsideAuditorList
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadOutsideAuditorList(ByVal e As IAsyncResult) As LoadOutsideAuditorList.Response Implements IPolicyService.EndLoadOutsideAuditorList
        Throw New NotImplementedException()
    End Function
    Private Function LoadOutsideAuditorNames(ByVal request As LoadOutsideAuditorNames.Request) As LoadOutsideAuditorNames.Response Implements IPolicyService.LoadOutsideAuditorNames
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadOutsideAuditorNames(ByVal request As LoadOutsideAuditorNames.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadOutsideAuditorNames
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadOutsideAuditorNames(ByVal e As IAsyncResult) As LoadOutsideAuditorNames.Response Implements IPolicyService.EndLoadOutsideAuditorNames
        Throw New NotImplementedException()
    End Function
    Private Function DeleteOutsideAuditor(ByVal request As DeleteOutsideAuditor.Request) As DeleteOutsideAuditor.Response Implements IPolicyService.DeleteOutsideAuditor
        Throw New NotImplementedException()
    End Function
    Private Function BeginDeleteOutsideAuditor(ByVal request As DeleteOutsideAuditor.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginDeleteOutsideAuditor
        Throw New NotImplementedException()
    End Function
    Private Function EndDeleteOutsideAuditor(ByVal e As IAsyncResult) As DeleteOutsideAuditor.Response Implements IPolicyService.EndDeleteOutsideAuditor
        Throw New NotImplementedException()
    End Function
    Private Function SaveOutsideAuditor(ByVal request As SaveOutsideAuditor.Request) As SaveOutsideAuditor.Response Implements IPolicyService.SaveOutsideAuditor
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveOutsideAuditor(ByVal request As SaveOutsideAuditor.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveOutsideAuditor
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveOutsideAuditor(ByVal e As IAsyncResult) As SaveOutsideAuditor.Response Implements IPolicyService.EndSaveOutsideAuditor
        Throw New NotImplementedException()
    End Function
    Private Function IsExternalPolicy(ByVal request As IsExternalPolicy.Request) As IsExternalPolicy.Response Implements IPolicyService.IsExternalPolicy
        Throw New NotImplementedException()
    End Function
    Private Function BeginIsExternalPolicy(ByVal request As IsExternalPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginIsExternalPolicy
        Throw New NotImplementedException()
    End Function
    Private Function EndIsExternalPolicy(ByVal e As IAsyncResult) As IsExternalPolicy.Response Implements IPolicyService.EndIsExternalPolicy
        Throw New NotImplementedException()
    End Function
    Private Function BeginSmallSave(ByVal request As SmallSave.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSmallSave
        Throw New NotImplementedException()
    End Function
    Private Function EndSmallSave(ByVal e As IAsyncResult) As SmallSave.Response Implements IPolicyService.EndSmallSave
        Throw New NotImplementedException()
    End Function
    Private Function BeginSmallLoad(ByVal request As SmallLoad.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSmallLoad
        Throw New NotImplementedException()
    End Function
    Private Function EndSmallLoad(ByVal e As IAsyncResult) As SmallLoad.Response Implements IPolicyService.EndSmallLoad
        Throw New NotImplementedException()
    End Function
    Private Function QueuePolicyForExport(ByVal request As QueuePolicyForExport.Request) As QueuePolicyForExport.Response Implements IPolicyService.QueuePolicyForExport
        Throw New NotImplementedException()
    End Function
    Private Function BeginQueuePolicyForExport(ByVal request As QueuePolicyForExport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginQueuePolicyForExport
        Throw New NotImplementedException()
    End Function
    Private Function EndQueuePolicyForExport(ByVal e As IAsyncResult) As QueuePolicyForExport.Response Implements IPolicyService.EndQueuePolicyForExport
        Throw New NotImplementedException()
    End Function
    Private Function UndenyPolicy(ByVal request As UndenyPolicy.Request) As UndenyPolicy.Response Implements IPolicyService.UndenyPolicy
        Throw New NotImplementedException()
    End Function
    Private Function BeginUndenyPolicy(ByVal request As UndenyPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginUndenyPolicy
        Throw New NotImplementedException()
    End Function
    Private Function EndUndenyPolicy(ByVal e As IAsyncResult) As UndenyPolicy.Response Implements IPolicyService.EndUndenyPolicy
        Throw New NotImplementedException()
    End Function
    Private Function UpdateAgencyOnPolicy(ByVal request As UpdateAgencyOnPolicy.Request) As UpdateAgencyOnPolicy.Response Implements IPolicyService.UpdateAgencyOnPolicy
        Throw New NotImplementedException()
    End Function
    Private Function BeginUpdateAgencyOnPolicy(ByVal request As UpdateAgencyOnPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginUpdateAgencyOnPolicy
        Throw New NotImplementedException()
    End Function
    Private Function EndUpdateAgencyOnPolicy(ByVal e As IAsyncResult) As UpdateAgencyOnPolicy.Response Implements IPolicyService.EndUpdateAgencyOnPolicy
        Throw New NotImplementedException()
    End Function
    Private Function UpdatePolicyHolderNameAndAddress(ByVal request As UpdatePolicyHolderNameAndAddress.Request) As UpdatePolicyHolderNameAndAddress.Response Implements IPolicyService.UpdatePolicyHolderNameAndAddress
        Throw New NotImplementedException()
    End Function
    Private Function BeginUpdatePolicyHolderNameAndAddress(ByVal request As UpdatePolicyHolderNameAndAddress.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginUpdatePolicyHolderNameAndAddress
        Throw New NotImplementedException()
    End Function
    Private Function EndUpdatePolicyHolderNameAndAddress(ByVal e As IAsyncResult) As UpdatePolicyHolderNameAndAddress.Response Implements IPolicyService.EndUpdatePolicyHolderNameAndAddress
        Throw New NotImplementedException()
    End Function
    Private Function LoadFilingHistory(ByVal request As LoadFilingHistory.Request) As LoadFilingHistory.Response Implements IPolicyService.LoadFilingHistory
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadFilingHistory(ByVal request As LoadFilingHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadFilingHistory
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadFilingHistory(ByVal e As IAsyncResult) As LoadFilingHistory.Response Implements IPolicyService.EndLoadFilingHistory
        Throw New NotImplementedException()
    End Function
    Private Function SaveFilingHistory(ByVal request As SaveFilingHistory.Request) As SaveFilingHistory.Response Implements IPolicyService.SaveFilingHistory
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveFilingHistory(ByVal request As SaveFilingHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveFilingHistory
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveFilingHistory(ByVal e As IAsyncResult) As SaveFilingHistory.Response Implements IPolicyService.EndSaveFilingHistory
        Throw New NotImplementedException()
    End Function
    Private Function LoadFilingInfo(ByVal request As LoadFilingInfo.Request) As LoadFilingInfo.Response Implements IPolicyService.LoadFilingInfo
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadFilingInfo(ByVal request As LoadFilingInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadFilingInfo
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadFilingInfo(ByVal e As IAsyncResult) As LoadFilingInfo.Response Implements IPolicyService.EndLoadFilingInfo
        Throw New NotImplementedException()
    End Function
    Private Function SaveFilingInfo(ByVal request As SaveFilingInfo.Request) As SaveFilingInfo.Response Implements IPolicyService.SaveFilingInfo
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveFilingInfo(ByVal request As SaveFilingInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveFilingInfo
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveFilingInfo(ByVal e As IAsyncResult) As SaveFilingInfo.Response Implements IPolicyService.EndSaveFilingInfo
        Throw New NotImplementedException()
    End Function
    Private Function DataFill(ByVal request As DataFill.Request) As DataFill.Response Implements IPolicyService.DataFill
        Throw New NotImplementedException()
    End Function
    Private Function BeginDataFill(ByVal request As DataFill.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginDataFill
        Throw New NotImplementedException()
    End Function
    Private Function EndDataFill(ByVal e As IAsyncResult) As DataFill.Response Implements IPolicyService.EndDataFill
        Throw New NotImplementedException()
    End Function
    Private Function SR2226Import(ByVal request As SR2226Import.Request) As SR2226Import.Response Implements IPolicyService.SR2226Import
        Throw New NotImplementedException()
    End Function
    Private Function BeginSR2226Import(ByVal request As SR2226Import.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSR2226Import
        Throw New NotImplementedException()
    End Function
    Private Function EndSR2226Import(ByVal e As IAsyncResult) As SR2226Import.Response Implements IPolicyService.EndSR2226Import
        Throw New NotImplementedException()
    End Function
    Private Function SaveRate(ByVal request As SaveRate.Request) As SaveRate.Response Implements IPolicyService.SaveRate
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveRate(ByVal request As SaveRate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveRate
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveRate(ByVal e As IAsyncResult) As SaveRate.Response Implements IPolicyService.EndSaveRate
        Throw New NotImplementedException()
    End Function
    Private Function SaveRateIssue(ByVal request As SaveRateIssue.Request) As SaveRateIssue.Response Implements IPolicyService.SaveRateIssue
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveRateIssue(ByVal request As SaveRateIssue.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveRateIssue
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveRateIssue(ByVal e As IAsyncResult) As SaveRateIssue.Response Implements IPolicyService.EndSaveRateIssue
        Throw New NotImplementedException()
    End Function
    Private Function UpdateReferredBy(ByVal request As UpdateReferredBy.Request) As UpdateReferredBy.Response Implements IPolicyService.UpdateReferredBy
        Throw New NotImplementedException()
    End Function
    Private Function BeginUpdateReferredBy(ByVal request As UpdateReferredBy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginUpdateReferredBy
        Throw New NotImplementedException()
    End Function
    Private Function EndUpdateReferredBy(ByVal e As IAsyncResult) As UpdateReferredBy.Response Implements IPolicyService.EndUpdateReferredBy
        Throw New NotImplementedException()
    End Function
    Private Function DefaultFirstLocation(ByVal request As DefaultFirstLocation.Request) As DefaultFirstLocation.Response Implements IPolicyService.DefaultFirstLocation
        Throw New NotImplementedException()
    End Function
    Private Function BeginDefaultFirstLocation(ByVal request As DefaultFirstLocation.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginDefaultFirstLocation
        Throw New NotImplementedException()
    End Function
    Private Function EndDefaultFirstLocation(ByVal e As IAsyncResult) As DefaultFirstLocation.Response Implements IPolicyService.EndDefaultFirstLocation
        Throw New NotImplementedException()
    End Function
    Private Function CoverageDeleteWarning(ByVal request As CoverageDeleteWarning.Request) As CoverageDeleteWarning.Response Implements IPolicyService.CoverageDeleteWarning
        Throw New NotImplementedException()
    End Function
    Private Function BeginCoverageDeleteWarning(ByVal request As CoverageDeleteWarning.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginCoverageDeleteWarning
        Throw New NotImplementedException()
    End Function
    Private Function EndCoverageDeleteWarning(ByVal e As IAsyncResult) As CoverageDeleteWarning.Response Implements IPolicyService.EndCoverageDeleteWarning
        Throw New NotImplementedException()
    End Function
    Private Function LookupMultiPolicyDiscountPolicies(ByVal request As LookupMultiPolicyDiscountPolicies.Request) As LookupMultiPolicyDiscountPolicies.Response Implements IPolicyService.LookupMultiPolicyDiscountPolicies
        Throw New NotImplementedException()
    End Function
    Private Function BeginLookupMultiPolicyDiscountPolicies(ByVal request As LookupMultiPolicyDiscountPolicies.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLookupMultiPolicyDiscountPolicies
        Throw New NotImplementedException()
    End Function
    Private Function EndLookupMultiPolicyDiscountPolicies(ByVal e As IAsyncResult) As LookupMultiPolicyDiscountPolicies.Response Implements IPolicyService.EndLookupMultiPolicyDiscountPolicies
        Throw New NotImplementedException()
    End Function
    Private Function SetPolicyLock(ByVal request As SetPolicyLock.Request) As SetPolicyLock.Response Implements IPolicyService.SetPolicyLock
        Throw New NotImplementedException()
    End Function
    Private Function BeginSetPolicyLock(ByVal request As SetPolicyLock.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSetPolicyLock
        Throw New NotImplementedException()
    End Function
    Private Function EndSetPolicyLock(ByVal e As IAsyncResult) As SetPolicyLock.Response Implements IPolicyService.EndSetPolicyLock
        Throw New NotImplementedException()
    End Function
    Private Function DeletePendingImage(ByVal request As DeletePendingImage.Request) As DeletePendingImage.Response Implements IPolicyService.DeletePendingImage
        Throw New NotImplementedException()
    End Function
    Private Function BeginDeletePendingImage(ByVal request As DeletePendingImage.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginDeletePendingImage
        Throw New NotImplementedException()
    End Function
    Private Function EndDeletePendingImage(ByVal e As IAsyncResult) As DeletePendingImage.Response Implements IPolicyService.EndDeletePendingImage
        Throw New NotImplementedException()
    End Function
    Private Function FraudPreventionApproveEntitySearchLogRecord(ByVal request As FraudPreventionApproveEntitySearchLogRecord.Request) As FraudPreventionApproveEntitySearchLogRecord.Response Implements IPolicyService.FraudPreventionApproveEntitySearchLogRecord
        Throw New NotImplementedException()
    End Function
    Private Function BeginFraudPreventionApproveEntitySearchLogRecord(ByVal request As FraudPreventionApproveEntitySearchLogRecord.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginFraudPreventionApproveEntitySearchLogRecord
        Throw New NotImplementedException()
    End Function
    Private Function EndFraudPreventionApproveEntitySearchLogRecord(ByVal e As IAsyncResult) As FraudPreventionApproveEntitySearchLogRecord.Response Implements IPolicyService.EndFraudPreventionApproveEntitySearchLogRecord
        Throw New NotImplementedException()
    End Function
    Private Function FraudPreventionLoadRestrictedEntityListEntries(ByVal request As FraudPreventionLoadRestrictedEntityListEntries.Request) As FraudPreventionLoadRestrictedEntityListEntries.Response Implements IPolicyService.FraudPreventionLoadRestrictedEntityListEntries
        Throw New NotImplementedException()
    End Function
    Private Function BeginFraudPreventionLoadRestrictedEntityListEntries(ByVal request As FraudPreventionLoadRestrictedEntityListEntries.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginFraudPreventionLoadRestrictedEntityListEntries
        Throw New NotImplementedException()
    End Function
    Private Function EndFraudPreventionLoadRestrictedEntityListEntries(ByVal e As IAsyncResult) As FraudPreventionLoadRestrictedEntityListEntries.Response Implements IPolicyService.EndFraudPreventionLoadRestrictedEntityListEntries
        Throw New NotImplementedException()
    End Function
    Private Function FraudPreventionLoadEntitySearchLogRecords(ByVal request As FraudPreventionLoadEntitySearchLogRecords.Request) As FraudPreventionLoadEntitySearchLogRecords.Response Implements IPolicyService.FraudPreventionLoadEntitySearchLogRecords
        Throw New NotImplementedException()
    End Function
    Private Function BeginFraudPreventionLoadEntitySearchLogRecords(ByVal request As FraudPreventionLoadEntitySearchLogRecords.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginFraudPreventionLoadEntitySearchLogRecords
        Throw New NotImplementedException()
    End Function
    Private Function EndFraudPreventionLoadEntitySearchLogRecords(ByVal e As IAsyncResult) As FraudPreventionLoadEntitySearchLogRecords.Response Implements IPolicyService.EndFraudPreventionLoadEntitySearchLogRecords
        Throw New NotImplementedException()
    End Function
    Private Function FraudPreventionLoadSearchConfigurations(ByVal request As FraudPreventionLoadSearchConfigurations.Request) As FraudPreventionLoadSearchConfigurations.Response Implements IPolicyService.FraudPreventionLoadSearchConfigurations
        Throw New NotImplementedException()
    End Function
    Private Function BeginFraudPreventionLoadSearchConfigurations(ByVal request As FraudPreventionLoadSearchConfigurations.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginFraudPreventionLoadSearchConfigurations
        Throw New NotImplementedException()
    End Function
    Private Function EndFraudPreventionLoadSearchConfigurations(ByVal e As IAsyncResult) As FraudPreventionLoadSearchConfigurations.Response Implements IPolicyService.EndFraudPreventionLoadSearchConfigurations
        Throw New NotImplementedException()
    End Function
    Private Function FraudPreventionUpdateRestrictedEntityListEntry(ByVal request As FraudPreventionUpdateRestrictedEntityListEntry.Request) As FraudPreventionUpdateRestrictedEntityListEntry.Response Implements IPolicyService.FraudPreventionUpdateRestrictedEntityListEntry
        Throw New NotImplementedException()
    End Function
    Private Function BeginFraudPreventionUpdateRestrictedEntityListEntry(ByVal request As FraudPreventionUpdateRestrictedEntityListEntry.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginFraudPreventionUpdateRestrictedEntityListEntry
        Throw New NotImplementedException()
    End Function
    Private Function EndFraudPreventionUpdateRestrictedEntityListEntry(ByVal e As IAsyncResult) As FraudPreventionUpdateRestrictedEntityListEntry.Response Implements IPolicyService.EndFraudPreventionUpdateRestrictedEntityListEntry
        Throw New NotImplementedException()
    End Function
    Private Function FraudPreventionUpdateSearchConfiguration(ByVal request As FraudPreventionUpdateSearchConfiguration.Request) As FraudPreventionUpdateSearchConfiguration.Response Implements IPolicyService.FraudPreventionUpdateSearchConfiguration
        Throw New NotImplementedException()
    End Function
    Private Function BeginFraudPreventionUpdateSearchConfiguration(ByVal request As FraudPreventionUpdateSearchConfiguration.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginFraudPreventionUpdateSearchConfiguration
        Throw New NotImplementedException()
    End Function
    Private Function EndFraudPreventionUpdateSearchConfiguration(ByVal e As IAsyncResult) As FraudPreventionUpdateSearchConfiguration.Response Implements IPolicyService.EndFraudPreventionUpdateSearchConfiguration
        Throw New NotImplementedException()
    End Function
    Private Function CalculateCurrentLossRatio(ByVal request As CalculateCurrentLossRatio.Request) As CalculateCurrentLossRatio.Response Implements IPolicyService.CalculateCurrentLossRatio
        Throw New NotImplementedException()
    End Function
    Private Function BeginCalculateCurrentLossRatio(ByVal request As CalculateCurrentLossRatio.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginCalculateCurrentLossRatio
        Throw New NotImplementedException()
    End Function
    Private Function EndCalculateCurrentLossRatio(ByVal e As IAsyncResult) As CalculateCurrentLossRatio.Response Implements IPolicyService.EndCalculateCurrentLossRatio
        Throw New NotImplementedException()
    End Function
    Private Function RuleLogLoad(ByVal request As RuleLogLoad.Request) As RuleLogLoad.Response Implements IPolicyService.RuleLogLoad
        Throw New NotImplementedException()
    End Function
    Private Function BeginRuleLogLoad(ByVal request As RuleLogLoad.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginRuleLogLoad
        Throw New NotImplementedException()
    End Function
    Private Function EndRuleLogLoad(ByVal e As IAsyncResult) As RuleLogLoad.Response Implements IPolicyService.EndRuleLogLoad
        Throw New NotImplementedException()
    End Function
    Private Function RuleOverrideLoad(ByVal request As RuleOverrideLoad.Request) As RuleOverrideLoad.Response Implements IPolicyService.RuleOverrideLoad
        Throw New NotImplementedException()
    End Function
    Private Function BeginRuleOverrideLoad(ByVal request As RuleOverrideLoad.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginRuleOverrideLoad
        Throw New NotImplementedException()
    End Function
    Private Function EndRuleOverrideLoad(ByVal e As IAsyncResult) As RuleOverrideLoad.Response Implements IPolicyService.EndRuleOverrideLoad
        Throw New NotImplementedException()
    End Function
    Private Function LoadTermInformation(ByVal request As LoadTermInformation.Request) As LoadTermInformation.Response Implements IPolicyService.LoadTermInformation
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadTermInformation(ByVal request As LoadTermInformation.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadTermInformation
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadTermInformation(ByVal e As IAsyncResult) As LoadTermInformation.Response Implements IPolicyService.EndLoadTermInformation
        Throw New NotImplementedException()
    End Function
    Private Function GetMiscellaneousCharges(ByVal request As GetMiscellaneousCharges.Request) As GetMiscellaneousCharges.Response Implements IPolicyService.GetMiscellaneousCharges
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetMiscellaneousCharges(ByVal request As GetMiscellaneousCharges.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetMiscellaneousCharges
        Throw New NotImplementedException()
    End Function
    Private Function EndGetMiscellaneousCharges(ByVal e As IAsyncResult) As GetMiscellaneousCharges.Response Implements IPolicyService.EndGetMiscellaneousCharges
        Throw New NotImplementedException()
    End Function
    Private Function LoadExistingMiscCharges(ByVal request As LoadExistingMiscCharges.Request) As LoadExistingMiscCharges.Response Implements IPolicyService.LoadExistingMiscCharges
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadExistingMiscCharges(ByVal request As LoadExistingMiscCharges.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadExistingMiscCharges
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadExistingMiscCharges(ByVal e As IAsyncResult) As LoadExistingMiscCharges.Response Implements IPolicyService.EndLoadExistingMiscCharges
        Throw New NotImplementedException()
    End Function
    Private Function LoadPolicyActivities(ByVal request As LoadPolicyActivities.Request) As LoadPolicyActivities.Response Implements IPolicyService.LoadPolicyActivities
        Throw New NotImplementedException()
    End Function
    Private Function LoadAgencyDashboardData(ByVal request As LoadAgencyDashboardData.Request) As LoadAgencyDashboardData.Response Implements IPolicyService.LoadAgencyDashboardData
        Throw New NotImplementedException()
    End Function
    Private Function LookupPolicyPromo(ByVal request As LookupPolicyPromo.Request) As LookupPolicyPromo.Response Implements IPolicyService.LookupPolicyPromo
        Throw New NotImplementedException()
    End Function
    Private Function BeginLookupPolicyPromo(ByVal request As LookupPolicyPromo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLookupPolicyPromo
        Throw New NotImplementedException()
    End Function
    Private Function EndLookupPolicyPromo(ByVal e As IAsyncResult) As LookupPolicyPromo.Response Implements IPolicyService.EndLookupPolicyPromo
        Throw New NotImplementedException()
    End Function
    Private Function LoadPolicyPromoCategoriesFilteredByPolicyPromoType(ByVal request As LoadPolicyPromoCategoriesFilteredByPolicyPromoType.Request) As LoadPolicyPromoCategoriesFilteredByPolicyPromoType.Response Implements IPolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoType
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadPolicyPromoCategoriesFilteredByPolicyPromoType(ByVal request As LoadPolicyPromoCategoriesFilteredByPolicyPromoType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadPolicyPromoCategoriesFilteredByPolicyPromoType
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadPolicyPromoCategoriesFilteredByPolicyPromoType(ByVal e As IAsyncResult) As LoadPolicyPromoCategoriesFilteredByPolicyPromoType.Response Implements IPolicyService.EndLoadPolicyPromoCategoriesFilteredByPolicyPromoType
        Throw New NotImplementedException()
    End Function
    Private Function LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes(ByVal request As LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes.Request) As LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes.Response Implements IPolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadPolicyPromoCategoriesFilteredByPolicyPromoTypes(ByVal request As LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadPolicyPromoCategoriesFilteredByPolicyPromoTypes
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadPolicyPromoCategoriesFilteredByPolicyPromoTypes(ByVal e As IAsyncResult) As LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes.Response Implements IPolicyService.EndLoadPolicyPromoCategoriesFilteredByPolicyPromoTypes
        Throw New NotImplementedException()
    End Function
    Private Function LoadClientSnapshot(ByVal request As LoadClientSnapshot.Request) As LoadClientSnapshot.Response Implements IPolicyService.LoadClientSnapshot
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadClientSnapshot(ByVal request As LoadClientSnapshot.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadClientSnapshot
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadClientSnapshot(ByVal e As IAsyncResult) As LoadClientSnapshot.Response Implements IPolicyService.EndLoadClientSnapshot
        Throw New NotImplementedException()
    End Function
    Private Function LoadChangedImagesByDate(ByVal request As LoadChangedImagesByDate.Request) As LoadChangedImagesByDate.Response Implements IPolicyService.LoadChangedImagesByDate
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadChangedImagesByDate(ByVal request As LoadChangedImagesByDate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadChangedImagesByDate
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadChangedImagesByDate(ByVal e As IAsyncResult) As LoadChangedImagesByDate.Response Implements IPolicyService.EndLoadChangedImagesByDate
        Throw New NotImplementedException()
    End Function
    Private Function GetStartingImageForRenewalVersion(ByVal request As GetStartingImageForRenewalVersion.Request) As GetStartingImageForRenewalVersion.Response Implements IPolicyService.GetStartingImageForRenewalVersion
        Throw New NotImplementedException()
    End Function
    Private Function GetThirdPartyPaymentURL(ByVal request As GetThirdPartyPaymentURL.Request) As GetThirdPartyPaymentURL.Response Implements IPolicyService.GetThirdPartyPaymentURL
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetThirdPartyPaymentURL(ByVal request As GetThirdPartyPaymentURL.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetThirdPartyPaymentURL
        Throw New NotImplementedException()
    End Function
    Private Function EndGetThirdPartyPaymentURL(ByVal e As IAsyncResult) As GetThirdPartyPaymentURL.Response Implements IPolicyService.EndGetThirdPartyPaymentURL
        Throw New NotImplementedException()
    End Function
    Private Function AttachPrintToPolicyAtSubmit(ByVal request As AttachPrintToPolicyAtSubmit.Request) As AttachPrintToPolicyAtSubmit.Response Implements IPolicyService.AttachPrintToPolicyAtSubmit
        Throw New NotImplementedException()
    End Function
    Private Function BeginAttachPrintToPolicyAtSubmit(ByVal request As AttachPrintToPolicyAtSubmit.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginAttachPrintToPolicyAtSubmit
        Throw New NotImplementedException()
    End Function
    Private Function EndAttachPrintToPolicyAtSubmit(ByVal e As IAsyncResult) As AttachPrintToPolicyAtSubmit.Response Implements IPolicyService.EndAttachPrintToPolicyAtSubmit
        Throw New NotImplementedException()
    End Function
    Private Function ConvertMonolinePolicyIntoPackagePolicy(ByVal request As ConvertMonolinePolicyIntoPackagePolicy.Request) As ConvertMonolinePolicyIntoPackagePolicy.Response Implements IPolicyService.ConvertMonolinePolicyIntoPackagePolicy
        Throw New NotImplementedException()
    End Function
    Private Function GetLimitedAgencyInfo(ByVal request As GetLimitedAgencyInfo.Request) As GetLimitedAgencyInfo.Response Implements IPolicyService.GetLimitedAgencyInfo
        Throw New NotImplementedException()
    End Function
    Private Function ChangeDelayPrintFlag(ByVal request As ChangeDelayPrintFlag.Request) As ChangeDelayPrintFlag.Response Implements IPolicyService.ChangeDelayPrintFlag
        Throw New NotImplementedException()
    End Function
    Private Function GetThirdPartyDesigneeCount(ByVal request As GetThirdPartyDesigneeCount.Request) As GetThirdPartyDesigneeCount.Response Implements IPolicyService.GetThirdPartyDesigneeCount
        Throw New NotImplementedException()
    End Function
    Private Function CreateImportHistory(ByVal request As CreateImportHistory.Request) As CreateImportHistory.Response Implements IPolicyService.CreateImportHistory
        Throw New NotImplementedException()
    End Function
    Private Function LoadImportHistory(ByVal request As LoadImportHistory.Request) As LoadImportHistory.Response Implements IPolicyService.LoadImportHistory
        Throw New NotImplementedException()
    End Function
    Private Function RateIssueNegotiationPolicies(ByVal request As RateIssueNegotiationPolicies.Request) As RateIssueNegotiationPolicies.Response Implements IPolicyService.RateIssueNegotiationPolicies
        Throw New NotImplementedException()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
