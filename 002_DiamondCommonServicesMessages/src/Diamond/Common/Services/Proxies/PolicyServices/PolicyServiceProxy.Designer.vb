Option Strict On
Option Explicit On

Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services.Messages.PolicyService
Imports System.ComponentModel

Namespace Global.Diamond.Common.Services.Proxies.PolicyServices

  Partial Public Class PolicyServiceProxy
    Inherits ProxyBase
    Implements Interfaces.IPolicyService

#Region " Policy History "


    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginGetPolicySummary(ByVal request As GetPolicySummary.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginGetPolicySummary

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndGetPolicySummary(ByVal e As IAsyncResult) As GetPolicySummary.Response Implements Interfaces.IPolicyService.EndGetPolicySummary

      Throw New NotImplementedException()

    End Function

    Public Function GetPolicySummary(ByVal policy_Id As Integer) As InsCollection(Of PolicySummary)

      Dim request As New GetPolicySummary.Request
      request.RequestData.PolicyId = policy_Id

      Dim response As GetPolicySummary.Response = GetPolicySummary(request)

      Return response.ResponseData.PolicySummaries

    End Function

    Public Function GetPolicyHistory(ByVal request As GetPolicyHistory.Request) As GetPolicyHistory.Response Implements Interfaces.IPolicyService.GetPolicyHistory
      Return Me.Execute(Of GetPolicyHistory.Request, GetPolicyHistory.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginGetPolicyHistory(ByVal request As GetPolicyHistory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginGetPolicyHistory

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndGetPolicyHistory(ByVal e As IAsyncResult) As GetPolicyHistory.Response Implements Interfaces.IPolicyService.EndGetPolicyHistory

      Throw New NotImplementedException()

    End Function

    Public Function PolicyHasOOSCancelReinstate(ByVal request As PolicyHasOOSCancelReinstate.Request) As PolicyHasOOSCancelReinstate.Response Implements Interfaces.IPolicyService.PolicyHasOOSCancelReinstate
      Return Me.Execute(Of PolicyHasOOSCancelReinstate.Request, PolicyHasOOSCancelReinstate.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginPolicyHasOOSCancelReinstate(ByVal request As PolicyHasOOSCancelReinstate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginPolicyHasOOSCancelReinstate

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndPolicyHasOOSCancelReinstate(ByVal e As IAsyncResult) As PolicyHasOOSCancelReinstate.Response Implements Interfaces.IPolicyService.EndPolicyHasOOSCancelReinstate

      Throw New NotImplementedException()

    End Function

#End Region

#Region " Tiering "

    Public Function Tiering(ByVal policyId As Integer, ByVal policyImageNum As Integer, ByVal companyId As Integer, ByVal stateId As Integer, ByVal LobId As Integer, ByVal effectiveDate As Date, ByRef errors As DiamondValidation) As Image

      Dim request As New Tiering.Request
      request.RequestData.PolicyId = policyId
      request.RequestData.PolicyImageNum = policyImageNum
      request.RequestData.CompanyId = companyId
      request.RequestData.StateId = stateId
      request.RequestData.LobId = LobId
      request.RequestData.EffectiveDate = effectiveDate

      Dim response As Tiering.Response = Tiering(request)

      errors = response.DiamondValidation

      Return response.ResponseData.PolicyImage

    End Function

#End Region

#Region " Recent "

#Region " Policy "

    Public Function LoadRecentPolicyListForUser(ByVal request As LoadRecentPolicyListForUser.Request) As LoadRecentPolicyListForUser.Response Implements Interfaces.IPolicyService.LoadRecentPolicyListForUser
      Return Me.Execute(Of LoadRecentPolicyListForUser.Request, LoadRecentPolicyListForUser.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadRecentPolicyListForUser(ByVal request As LoadRecentPolicyListForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginLoadRecentPolicyListForUser

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadRecentPolicyListForUser(ByVal e As IAsyncResult) As LoadRecentPolicyListForUser.Response Implements Interfaces.IPolicyService.EndLoadRecentPolicyListForUser

      Throw New NotImplementedException()

    End Function

    Public Function SaveRecentPolicyForUser(ByVal request As SaveRecentPolicyForUser.Request) As SaveRecentPolicyForUser.Response Implements Interfaces.IPolicyService.SaveRecentPolicyForUser
      Return Me.Execute(Of SaveRecentPolicyForUser.Request, SaveRecentPolicyForUser.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginSaveRecentPolicyForUser(ByVal request As SaveRecentPolicyForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSaveRecentPolicyForUser

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndSaveRecentPolicyForUser(ByVal e As IAsyncResult) As SaveRecentPolicyForUser.Response Implements Interfaces.IPolicyService.EndSaveRecentPolicyForUser

      Throw New NotImplementedException()

    End Function

#End Region

#Region " Billing "

    Public Function LoadRecentBillingListForUser(ByVal request As LoadRecentBillingListForUser.Request) As LoadRecentBillingListForUser.Response Implements Interfaces.IPolicyService.LoadRecentBillingListForUser
      Return Me.Execute(Of LoadRecentBillingListForUser.Request, LoadRecentBillingListForUser.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadRecentBillingListForUser(ByVal request As LoadRecentBillingListForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginLoadRecentBillingListForUser

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadRecentBillingListForUser(ByVal e As IAsyncResult) As LoadRecentBillingListForUser.Response Implements Interfaces.IPolicyService.EndLoadRecentBillingListForUser

      Throw New NotImplementedException()

    End Function

    Public Function SaveRecentBillingForUser(ByVal request As SaveRecentBillingForUser.Request) As SaveRecentBillingForUser.Response Implements Interfaces.IPolicyService.SaveRecentBillingForUser
      Return Me.Execute(Of SaveRecentBillingForUser.Request, SaveRecentBillingForUser.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginSaveRecentBillingForUser(ByVal request As SaveRecentBillingForUser.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSaveRecentBillingForUser

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndSaveRecentBillingForUser(ByVal e As IAsyncResult) As SaveRecentBillingForUser.Response Implements Interfaces.IPolicyService.EndSaveRecentBillingForUser

      Throw New NotImplementedException()

    End Function

#End Region

#End Region

#Region " Utility Methods "

    Public Function GetPolicyIdAndNumForBillingAccount(ByVal request As GetPolicyIdAndNumForBillingAccount.Request) As GetPolicyIdAndNumForBillingAccount.Response Implements Interfaces.IPolicyService.GetPolicyIdAndNumForBillingAccount
      Return Me.Execute(Of GetPolicyIdAndNumForBillingAccount.Request, GetPolicyIdAndNumForBillingAccount.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginGetPolicyIdAndNumForBillingAccount(ByVal request As GetPolicyIdAndNumForBillingAccount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginGetPolicyIdAndNumForBillingAccount

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndGetPolicyIdAndNumForBillingAccount(ByVal e As IAsyncResult) As GetPolicyIdAndNumForBillingAccount.Response Implements Interfaces.IPolicyService.EndGetPolicyIdAndNumForBillingAccount

      Throw New NotImplementedException()

    End Function

    Public Function GetPolicyIdAndNumForPolicyNumber(ByVal request As GetPolicyIdAndNumForPolicyNumber.Request) As GetPolicyIdAndNumForPolicyNumber.Response Implements Interfaces.IPolicyService.GetPolicyIdAndNumForPolicyNumber
      Return Me.Execute(Of GetPolicyIdAndNumForPolicyNumber.Request, GetPolicyIdAndNumForPolicyNumber.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginGetPolicyIdAndNumForPolicyNumber(ByVal request As GetPolicyIdAndNumForPolicyNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginGetPolicyIdAndNumForPolicyNumber

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndGetPolicyIdAndNumForPolicyNumber(ByVal e As IAsyncResult) As GetPolicyIdAndNumForPolicyNumber.Response Implements Interfaces.IPolicyService.EndGetPolicyIdAndNumForPolicyNumber

      Throw New NotImplementedException()

    End Function

    Public Function AcquirePendingImage(ByVal request As AcquirePendingImage.Request) As AcquirePendingImage.Response Implements Interfaces.IPolicyService.AcquirePendingImage
      Return Me.Execute(Of AcquirePendingImage.Request, AcquirePendingImage.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginAcquirePendingImage(ByVal request As AcquirePendingImage.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginAcquirePendingImage

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndAcquirePendingImage(ByVal e As IAsyncResult) As AcquirePendingImage.Response Implements Interfaces.IPolicyService.EndAcquirePendingImage

      Throw New NotImplementedException()

    End Function

#End Region

    Public Function Binder(ByVal request As Binder.Request) As Binder.Response Implements Interfaces.IPolicyService.Binder
      Return Me.Execute(Of Binder.Request, Binder.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginBinder(ByVal request As Binder.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginBinder

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndBinder(ByVal e As IAsyncResult) As Binder.Response Implements Interfaces.IPolicyService.EndBinder

      Throw New NotImplementedException()

    End Function

    Public Function CopyQuoteToNewQuote(ByVal request As CopyQuoteToNewQuote.Request) As CopyQuoteToNewQuote.Response Implements Interfaces.IPolicyService.CopyQuoteToNewQuote
      Return Me.Execute(Of CopyQuoteToNewQuote.Request, CopyQuoteToNewQuote.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginCopyQuoteToNewQuote(ByVal request As CopyQuoteToNewQuote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginCopyQuoteToNewQuote

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndCopyQuoteToNewQuote(ByVal e As IAsyncResult) As CopyQuoteToNewQuote.Response Implements Interfaces.IPolicyService.EndCopyQuoteToNewQuote

      Throw New NotImplementedException()

    End Function

    Public Function ConvertPolicyForRenewal(ByVal request As ConvertPolicyForRenewal.Request) As ConvertPolicyForRenewal.Response Implements Interfaces.IPolicyService.ConvertPolicyForRenewal
      Return Me.Execute(Of ConvertPolicyForRenewal.Request, ConvertPolicyForRenewal.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginConvertPolicyForRenewal(ByVal request As ConvertPolicyForRenewal.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginConvertPolicyForRenewal

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndConvertPolicyForRenewal(ByVal e As IAsyncResult) As ConvertPolicyForRenewal.Response Implements Interfaces.IPolicyService.EndConvertPolicyForRenewal

      Throw New NotImplementedException()

    End Function

    Public Function ConvertPolicyFromQuoteToApplication(ByVal request As ConvertPolicyFromQuoteToApplication.Request) As ConvertPolicyFromQuoteToApplication.Response Implements Interfaces.IPolicyService.ConvertPolicyFromQuoteToApplication
      Return Me.Execute(Of ConvertPolicyFromQuoteToApplication.Request, ConvertPolicyFromQuoteToApplication.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginConvertPolicyFromQuoteToApplication(ByVal request As ConvertPolicyFromQuoteToApplication.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginConvertPolicyFromQuoteToApplication

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndConvertPolicyFromQuoteToApplication(ByVal e As IAsyncResult) As ConvertPolicyFromQuoteToApplication.Response Implements Interfaces.IPolicyService.EndConvertPolicyFromQuoteToApplication

      Throw New NotImplementedException()

    End Function

    Public Function DeleteQuote(ByVal request As DeleteQuote.Request) As DeleteQuote.Response Implements Interfaces.IPolicyService.DeleteQuote
      Return Me.Execute(Of DeleteQuote.Request, DeleteQuote.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginDeleteQuote(ByVal request As DeleteQuote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginDeleteQuote

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndDeleteQuote(ByVal e As IAsyncResult) As DeleteQuote.Response Implements Interfaces.IPolicyService.EndDeleteQuote

      Throw New NotImplementedException()

    End Function

    Public Function DemotePendingToQuote(ByVal request As DemotePendingToQuote.Request) As DemotePendingToQuote.Response Implements Interfaces.IPolicyService.DemotePendingToQuote
      Return Me.Execute(Of DemotePendingToQuote.Request, DemotePendingToQuote.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginDemotePendingToQuote(ByVal request As DemotePendingToQuote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginDemotePendingToQuote

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndDemotePendingToQuote(ByVal e As IAsyncResult) As DemotePendingToQuote.Response Implements Interfaces.IPolicyService.EndDemotePendingToQuote

      Throw New NotImplementedException()

    End Function

    Public Function GetNewPolicyOrQuoteNumber(ByVal request As GetNewPolicyOrQuoteNumber.Request) As GetNewPolicyOrQuoteNumber.Response Implements Interfaces.IPolicyService.GetNewPolicyOrQuoteNumber
      Return Me.Execute(Of GetNewPolicyOrQuoteNumber.Request, GetNewPolicyOrQuoteNumber.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginGetNewPolicyOrQuoteNumber(ByVal request As GetNewPolicyOrQuoteNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginGetNewPolicyOrQuoteNumber

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndGetNewPolicyOrQuoteNumber(ByVal e As IAsyncResult) As GetNewPolicyOrQuoteNumber.Response Implements Interfaces.IPolicyService.EndGetNewPolicyOrQuoteNumber

      Throw New NotImplementedException()

    End Function

    Public Function Issue(ByVal request As Issue.Request) As Issue.Response Implements Interfaces.IPolicyService.Issue

      Return Me.Execute(Of Issue.Request, Issue.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginIssue(ByVal request As Issue.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginIssue

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndIssue(ByVal e As IAsyncResult) As Issue.Response Implements Interfaces.IPolicyService.EndIssue

      Throw New NotImplementedException()

    End Function

    Public Function IssueByPolicyId(ByVal request As IssueByPolicyId.Request) As IssueByPolicyId.Response Implements Interfaces.IPolicyService.IssueByPolicyId

      Return Me.Execute(Of IssueByPolicyId.Request, IssueByPolicyId.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginIssueByPolicyId(ByVal request As IssueByPolicyId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginIssueByPolicyId

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndIssueByPolicyId(ByVal e As IAsyncResult) As IssueByPolicyId.Response Implements Interfaces.IPolicyService.EndIssueByPolicyId

      Throw New NotImplementedException()

    End Function

    Public Function LoadImage(ByVal request As LoadImage.Request) As LoadImage.Response Implements Interfaces.IPolicyService.LoadImage

      Return Me.Execute(Of LoadImage.Request, LoadImage.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadImage(ByVal request As LoadImage.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginLoadImage

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadImage(ByVal e As IAsyncResult) As LoadImage.Response Implements Interfaces.IPolicyService.EndLoadImage

      Throw New NotImplementedException()

    End Function

    Public Function LoadClient(ByVal request As LoadClient.Request) As LoadClient.Response Implements Interfaces.IPolicyService.LoadClient

      Return Me.Execute(Of LoadClient.Request, LoadClient.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadClient(ByVal request As LoadClient.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginLoadClient

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadClient(ByVal e As IAsyncResult) As LoadClient.Response Implements Interfaces.IPolicyService.EndLoadClient

      Throw New NotImplementedException()

    End Function

    Public Function LoadPolicyDetail(ByVal request As LoadPolicyDetail.Request) As LoadPolicyDetail.Response Implements Interfaces.IPolicyService.LoadPolicyDetail

      Return Me.Execute(Of LoadPolicyDetail.Request, LoadPolicyDetail.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadPolicyDetail(ByVal request As LoadPolicyDetail.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginLoadPolicyDetail

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadPolicyDetail(ByVal e As IAsyncResult) As LoadPolicyDetail.Response Implements Interfaces.IPolicyService.EndLoadPolicyDetail

      Throw New NotImplementedException()

    End Function

    Public Function LoadMiscPolicyStatic(ByVal request As LoadMiscPolicyStatic.Request) As LoadMiscPolicyStatic.Response Implements Interfaces.IPolicyService.LoadMiscPolicyStatic

      Return Me.Execute(Of LoadMiscPolicyStatic.Request, LoadMiscPolicyStatic.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadMiscPolicyStatic(ByVal request As LoadMiscPolicyStatic.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginLoadMiscPolicyStatic

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadMiscPolicyStatic(ByVal e As IAsyncResult) As LoadMiscPolicyStatic.Response Implements Interfaces.IPolicyService.EndLoadMiscPolicyStatic

      Throw New NotImplementedException()

    End Function

    Public Function RouteQuoteToUnderwriting(ByVal request As RouteQuoteToUnderwriting.Request) As RouteQuoteToUnderwriting.Response Implements Interfaces.IPolicyService.RouteQuoteToUnderwriting

      Return Me.Execute(Of RouteQuoteToUnderwriting.Request, RouteQuoteToUnderwriting.Response)(request, Reflection.MethodBase.GetCurrentMethod().Name)

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginRouteQuoteToUnderwriting(ByVal request As RouteQuoteToUnderwriting.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginRouteQuoteToUnderwriting

      Throw New NotImplementedException()

    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndRouteQuoteToUnderwriting(ByVal e As IAsyncResult) As RouteQuoteToUnderwriting.Response Implements Interfaces.IPolicyService.EndRouteQuoteToUnderwriting

      Throw New NotImplementedException()

    End Function

  End Class

End Namespace
