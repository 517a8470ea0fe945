' Each synchronous member passes its typed PolicyService request, together with an operation-name
' string, to the inherited generic Execute, and returns whatever response Execute yields without
' inspecting or changing it. The name comes either from a string literal that copies the member's
' own name or from GetCurrentMethod.Name at run time, so both styles hand Execute the same text.
' Most operations also have a Begin/End pair that IPolicyService requires, and every one of those
' throws NotImplementedException, so only the synchronous members can actually be used. This part
' of the class declares no fields, and no member here relies on another having been called first.
Imports Diamond.Common.Services.Messages
Imports System.Reflection.MethodBase
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Attributes

Namespace Global.Diamond.Common.Services.Proxies.PolicyServices

    Partial Public Class PolicyServiceProxy
        Inherits ProxyBase
        Implements IPolicyService

#Region "Policy Data"
        ''' <summary>
        ''' Synchronous SaveRateIssue call. The type arguments tell Execute which request and
        ''' response classes from the SaveRateIssue message namespace are involved, and the method
        ''' itself adds no validation, so a Nothing request reaches Execute unchanged.
        ''' </summary>
        Public Function SaveRateIssue(request As PolicyService.SaveRateIssue.Request) As PolicyService.SaveRateIssue.Response Implements IPolicyService.SaveRateIssue
            ' The operation name is a hard-coded literal that matches the method name. Renaming
            ' the method leaves this string as it was, so a rename must also edit the literal if
            ' Execute is to keep receiving the same name.
            Return Execute(Of PolicyService.SaveRateIssue.Request, PolicyService.SaveRateIssue.Response)(request, "SaveRateIssue")
        End Function

        ''' <summary>
        ''' EditorBrowsableState.Never hides this member from IntelliSense. It exists only because
        ''' IPolicyService declares BeginSaveRateIssue, and its callback and state arguments are
        ''' never read.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSaveRateIssue(request As PolicyService.SaveRateIssue.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveRateIssue
            ' Throws before any work starts, so no IAsyncResult is ever produced and the supplied
            ' callback is never invoked.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The End half of the pair also only fills the interface slot. Begin never hands out an
        ''' IAsyncResult, so there is nothing this method could complete.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveRateIssue(e As IAsyncResult) As PolicyService.SaveRateIssue.Response Implements IPolicyService.EndSaveRateIssue
            ' Throws for any argument, including Nothing, without examining e.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' UpdateReferredBy uses the same pattern: the request goes straight through to Execute and
        ''' the response comes straight back, with no caching or retry in this class.
        ''' </summary>
        Public Function UpdateReferredBy(request As PolicyService.UpdateReferredBy.Request) As PolicyService.UpdateReferredBy.Response Implements IPolicyService.UpdateReferredBy
            ' Execute receives the string "UpdateReferredBy". It is spelled exactly like the
            ' method, so it has to be kept identical by hand.
            Return Execute(Of PolicyService.UpdateReferredBy.Request, PolicyService.UpdateReferredBy.Response)(request, "UpdateReferredBy")
        End Function

        ''' <summary>
        ''' Hidden from IntelliSense. Code that calls it through an IPolicyService reference still
        ''' compiles but fails at run time.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginUpdateReferredBy(request As PolicyService.UpdateReferredBy.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IPolicyService.BeginUpdateReferredBy
            ' NotImplementedException is raised on every call, regardless of the request, callback
            ' or state passed in.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Completes no asynchronous call, because BeginUpdateReferredBy never starts one.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndUpdateReferredBy(e As IAsyncResult) As PolicyService.UpdateReferredBy.Response Implements IPolicyService.EndUpdateReferredBy
            ' Always throws, so callers must use UpdateReferredBy instead.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The proxy holds no location logic. Whatever defaulting takes place happens behind
        ''' Execute, and its outcome arrives in the DefaultFirstLocation response.
        ''' </summary>
        Public Function DefaultFirstLocation(request As PolicyService.DefaultFirstLocation.Request) As PolicyService.DefaultFirstLocation.Response Implements IPolicyService.DefaultFirstLocation
            ' Literal name "DefaultFirstLocation". The request object is passed on as given.
            Return Execute(Of PolicyService.DefaultFirstLocation.Request, PolicyService.DefaultFirstLocation.Response)(request, "DefaultFirstLocation")
        End Function

        ''' <summary>
        ''' Interface-required Begin member, kept out of IntelliSense, whose arguments go unused.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDefaultFirstLocation(request As PolicyService.DefaultFirstLocation.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IPolicyService.BeginDefaultFirstLocation
            ' Fails on entry with NotImplementedException.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Counterpart to BeginDefaultFirstLocation, also hidden from the editor.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDefaultFirstLocation(e As IAsyncResult) As PolicyService.DefaultFirstLocation.Response Implements IPolicyService.EndDefaultFirstLocation
            ' Throws without reading the IAsyncResult.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' First member in this file to name its operation through reflection rather than with a
        ''' literal.
        ''' </summary>
        Public Function LookupMultiPolicyDiscountPolicies(request As PolicyService.LookupMultiPolicyDiscountPolicies.Request) As PolicyService.LookupMultiPolicyDiscountPolicies.Response Implements IPolicyService.LookupMultiPolicyDiscountPolicies
            ' GetCurrentMethod.Name returns the name of the running method, here
            ' "LookupMultiPolicyDiscountPolicies", which is the same text a literal would supply.
            ' A rename therefore changes the name Execute receives automatically, at the cost of a
            ' reflection call each time the method runs.
            Return Execute(Of PolicyService.LookupMultiPolicyDiscountPolicies.Request, PolicyService.LookupMultiPolicyDiscountPolicies.Response)(request, GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden asynchronous start for the multi-policy discount lookup. It exists only to
        ''' satisfy IPolicyService.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLookupMultiPolicyDiscountPolicies(request As PolicyService.LookupMultiPolicyDiscountPolicies.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IPolicyService.BeginLookupMultiPolicyDiscountPolicies
            ' Throws. No callback fires and no state object is retained.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Matching End member, equally hidden from IntelliSense.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLookupMultiPolicyDiscountPolicies(e As IAsyncResult) As PolicyService.LookupMultiPolicyDiscountPolicies.Response Implements IPolicyService.EndLookupMultiPolicyDiscountPolicies
            ' Throws regardless of input.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Returns the CoverageDeleteWarning response produced by Execute. Any warning content is
        ''' decided by Execute and whatever it reaches, not here.
        ''' </summary>
        Public Function CoverageDeleteWarning(request As PolicyService.CoverageDeleteWarning.Request) As PolicyService.CoverageDeleteWarning.Response Implements IPolicyService.CoverageDeleteWarning
            ' The name also comes from GetCurrentMethod.Name, evaluating to
            ' "CoverageDeleteWarning", so the method name and the name passed to Execute cannot
            ' drift apart.
            Return Execute(Of PolicyService.CoverageDeleteWarning.Request, PolicyService.CoverageDeleteWarning.Response)(request, GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member whose only role is to fill the interface contract.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginCoverageDeleteWarning(request As PolicyService.CoverageDeleteWarning.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IPolicyService.BeginCoverageDeleteWarning
            ' Throws NotImplementedException immediately.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden End member, paired with BeginCoverageDeleteWarning.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndCoverageDeleteWarning(e As IAsyncResult) As PolicyService.CoverageDeleteWarning.Response Implements IPolicyService.EndCoverageDeleteWarning
            ' Throws, as its Begin partner never yields a result.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' SetPolicyLock forwards the lock request. Whether a lock is taken or released depends
        ''' entirely on the request contents and on Execute, because this proxy keeps no lock state
        ''' of its own.
        ''' </summary>
        Public Function SetPolicyLock(request As PolicyService.SetPolicyLock.Request) As PolicyService.SetPolicyLock.Response Implements IPolicyService.SetPolicyLock
            ' Literal name "SetPolicyLock", passed on together with the caller's request object.
            Return Execute(Of PolicyService.SetPolicyLock.Request, PolicyService.SetPolicyLock.Response)(request, "SetPolicyLock")
        End Function

        ''' <summary>
        ''' Not shown by IntelliSense. An asynchronous lock call through this member is not
        ''' possible.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSetPolicyLock(request As PolicyService.SetPolicyLock.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IPolicyService.BeginSetPolicyLock
            ' Throws on every call.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End half of the lock pair, also hidden.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSetPolicyLock(e As IAsyncResult) As PolicyService.SetPolicyLock.Response Implements IPolicyService.EndSetPolicyLock
            ' Throws NotImplementedException.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Deletion happens, if at all, behind Execute. This method only relays the request and
        ''' returns the response.
        ''' </summary>
        Public Function DeletePendingImage(request As PolicyService.DeletePendingImage.Request) As PolicyService.DeletePendingImage.Response Implements IPolicyService.DeletePendingImage
            ' Literal name "DeletePendingImage".
            Return Execute(Of PolicyService.DeletePendingImage.Request, PolicyService.DeletePendingImage.Response)(request, "DeletePendingImage")
        End Function

        ''' <summary>
        ''' Hidden asynchronous start for DeletePendingImage.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginDeletePendingImage(request As PolicyService.DeletePendingImage.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IPolicyService.BeginDeletePendingImage
            ' Throws without touching the request.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hidden asynchronous completion for DeletePendingImage.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndDeletePendingImage(e As IAsyncResult) As PolicyService.DeletePendingImage.Response Implements IPolicyService.EndDeletePendingImage
            ' Throws without touching e.
            Throw New NotImplementedException()
        End Function
#End Region

#Region "FraudPrevention"

        ''' <summary>
        ''' From here on, most calls use MyBase.Execute. MyBase always binds to the ProxyBase
        ''' implementation, whereas the unqualified Execute used above would resolve to an Execute
        ''' declared in PolicyServiceProxy itself if one existed. The explicit ByVal behaves the
        ''' same as VB's default parameter passing.
        ''' </summary>
        Public Function FraudPreventionApproveEntitySearchLogRecord(ByVal request As PolicyService.FraudPreventionApproveEntitySearchLogRecord.Request) As PolicyService.FraudPreventionApproveEntitySearchLogRecord.Response Implements IPolicyService.FraudPreventionApproveEntitySearchLogRecord
            ' Passes the literal "FraudPreventionApproveEntitySearchLogRecord" along with the
            ' request.
            Return MyBase.Execute(Of PolicyService.FraudPreventionApproveEntitySearchLogRecord.Request, PolicyService.FraudPreventionApproveEntitySearchLogRecord.Response)(request, "FraudPreventionApproveEntitySearchLogRecord")
        End Function

        ''' <summary>
        ''' Hidden from IntelliSense and present only for IPolicyService.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginFraudPreventionApproveEntitySearchLogRecord(ByVal request As PolicyService.FraudPreventionApproveEntitySearchLogRecord.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginFraudPreventionApproveEntitySearchLogRecord
            ' Omitting the parentheses after NotImplementedException creates the same
            ' parameterless exception as the earlier stubs.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Hidden End member for approving a search log record.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndFraudPreventionApproveEntitySearchLogRecord(ByVal e As IAsyncResult) As PolicyService.FraudPreventionApproveEntitySearchLogRecord.Response Implements IPolicyService.EndFraudPreventionApproveEntitySearchLogRecord
            ' Throws on every call.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Loads restricted entity list entries by delegating to the base Execute. Filtering and
        ''' paging, if any, come only from the request.
        ''' </summary>
        Public Function FraudPreventionLoadRestrictedEntityListEntries(ByVal request As PolicyService.FraudPreventionLoadRestrictedEntityListEntries.Request) As PolicyService.FraudPreventionLoadRestrictedEntityListEntries.Response Implements IPolicyService.FraudPreventionLoadRestrictedEntityListEntries
            ' Literal name "FraudPreventionLoadRestrictedEntityListEntries", identical to the
            ' method name.
            Return MyBase.Execute(Of PolicyService.FraudPreventionLoadRestrictedEntityListEntries.Request, PolicyService.FraudPreventionLoadRestrictedEntityListEntries.Response)(request, "FraudPreventionLoadRestrictedEntityListEntries")
        End Function

        ''' <summary>
        ''' Interface-only Begin member, hidden from the editor.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginFraudPreventionLoadRestrictedEntityListEntries(ByVal request As PolicyService.FraudPreventionLoadRestrictedEntityListEntries.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginFraudPreventionLoadRestrictedEntityListEntries
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Interface-only End member, hidden from the editor.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndFraudPreventionLoadRestrictedEntityListEntries(ByVal e As IAsyncResult) As PolicyService.FraudPreventionLoadRestrictedEntityListEntries.Response Implements IPolicyService.EndFraudPreventionLoadRestrictedEntityListEntries
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function


        ''' <summary>
        ''' Returns the search log records carried in the Execute response. An empty result is
        ''' whatever Execute returns, since nothing here checks it.
        ''' </summary>
        Public Function FraudPreventionLoadEntitySearchLogRecords(ByVal request As PolicyService.FraudPreventionLoadEntitySearchLogRecords.Request) As PolicyService.FraudPreventionLoadEntitySearchLogRecords.Response Implements IPolicyService.FraudPreventionLoadEntitySearchLogRecords
            ' Literal name "FraudPreventionLoadEntitySearchLogRecords".
            Return MyBase.Execute(Of PolicyService.FraudPreventionLoadEntitySearchLogRecords.Request, PolicyService.FraudPreventionLoadEntitySearchLogRecords.Response)(request, "FraudPreventionLoadEntitySearchLogRecords")
        End Function

        ''' <summary>
        ''' Hidden Begin member with unused callback and state.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginFraudPreventionLoadEntitySearchLogRecords(ByVal request As PolicyService.FraudPreventionLoadEntitySearchLogRecords.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginFraudPreventionLoadEntitySearchLogRecords
            ' Throws immediately.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Hidden End member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndFraudPreventionLoadEntitySearchLogRecords(ByVal e As IAsyncResult) As PolicyService.FraudPreventionLoadEntitySearchLogRecords.Response Implements IPolicyService.EndFraudPreventionLoadEntitySearchLogRecords
            ' Throws immediately.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Read side of the search-configuration pair. The write side,
        ''' FraudPreventionUpdateSearchConfiguration, follows further down.
        ''' </summary>
        Public Function FraudPreventionLoadSearchConfigurations(ByVal request As PolicyService.FraudPreventionLoadSearchConfigurations.Request) As PolicyService.FraudPreventionLoadSearchConfigurations.Response Implements IPolicyService.FraudPreventionLoadSearchConfigurations
            ' Literal name "FraudPreventionLoadSearchConfigurations". It is plural, unlike the
            ' update operation's singular "Configuration".
            Return MyBase.Execute(Of PolicyService.FraudPreventionLoadSearchConfigurations.Request, PolicyService.FraudPreventionLoadSearchConfigurations.Response)(request, "FraudPreventionLoadSearchConfigurations")
        End Function

        ''' <summary>
        ''' Hidden asynchronous start for loading configurations.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginFraudPreventionLoadSearchConfigurations(ByVal request As PolicyService.FraudPreventionLoadSearchConfigurations.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginFraudPreventionLoadSearchConfigurations
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Hidden asynchronous completion for loading configurations.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndFraudPreventionLoadSearchConfigurations(ByVal e As IAsyncResult) As PolicyService.FraudPreventionLoadSearchConfigurations.Response Implements IPolicyService.EndFraudPreventionLoadSearchConfigurations
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Updates a single restricted entity list entry. The request carries the entry, and this
        ''' method only relays it.
        ''' </summary>
        Public Function FraudPreventionUpdateRestrictedEntityListEntry(ByVal request As PolicyService.FraudPreventionUpdateRestrictedEntityListEntry.Request) As PolicyService.FraudPreventionUpdateRestrictedEntityListEntry.Response Implements IPolicyService.FraudPreventionUpdateRestrictedEntityListEntry
            ' Literal name "FraudPreventionUpdateRestrictedEntityListEntry". It is singular, while
            ' the load operation above is plural.
            Return MyBase.Execute(Of PolicyService.FraudPreventionUpdateRestrictedEntityListEntry.Request, PolicyService.FraudPreventionUpdateRestrictedEntityListEntry.Response)(request, "FraudPreventionUpdateRestrictedEntityListEntry")
        End Function

        ''' <summary>
        ''' Hidden Begin member for the entry update.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginFraudPreventionUpdateRestrictedEntityListEntry(ByVal request As PolicyService.FraudPreventionUpdateRestrictedEntityListEntry.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginFraudPreventionUpdateRestrictedEntityListEntry
            ' Throws on every call.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Hidden End member for the entry update.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndFraudPreventionUpdateRestrictedEntityListEntry(ByVal e As IAsyncResult) As PolicyService.FraudPreventionUpdateRestrictedEntityListEntry.Response Implements IPolicyService.EndFraudPreventionUpdateRestrictedEntityListEntry
            ' Throws on every call.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Saves one search configuration through the base Execute and returns its response
        ''' unchanged.
        ''' </summary>
        Public Function FraudPreventionUpdateSearchConfiguration(ByVal request As PolicyService.FraudPreventionUpdateSearchConfiguration.Request) As PolicyService.FraudPreventionUpdateSearchConfiguration.Response Implements IPolicyService.FraudPreventionUpdateSearchConfiguration
            ' Literal name "FraudPreventionUpdateSearchConfiguration".
            Return MyBase.Execute(Of PolicyService.FraudPreventionUpdateSearchConfiguration.Request, PolicyService.FraudPreventionUpdateSearchConfiguration.Response)(request, "FraudPreventionUpdateSearchConfiguration")
        End Function

        ''' <summary>
        ''' Hidden Begin member, present for the interface only.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginFraudPreventionUpdateSearchConfiguration(ByVal request As PolicyService.FraudPreventionUpdateSearchConfiguration.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginFraudPreventionUpdateSearchConfiguration
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Hidden End member, present for the interface only.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndFraudPreventionUpdateSearchConfiguration(ByVal e As IAsyncResult) As PolicyService.FraudPreventionUpdateSearchConfiguration.Response Implements IPolicyService.EndFraudPreventionUpdateSearchConfiguration
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function

#End Region

#Region "Operations"

        ''' <summary>
        ''' The proxy performs no arithmetic. Any loss ratio comes back inside the
        ''' CalculateCurrentLossRatio response that Execute returns.
        ''' </summary>
        Public Function CalculateCurrentLossRatio(ByVal request As PolicyService.CalculateCurrentLossRatio.Request) As PolicyService.CalculateCurrentLossRatio.Response Implements IPolicyService.CalculateCurrentLossRatio
            ' Literal name "CalculateCurrentLossRatio".
            Return MyBase.Execute(Of PolicyService.CalculateCurrentLossRatio.Request, PolicyService.CalculateCurrentLossRatio.Response)(request, "CalculateCurrentLossRatio")
        End Function

        ''' <summary>
        ''' Hidden Begin member for the loss-ratio calculation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginCalculateCurrentLossRatio(ByVal request As PolicyService.CalculateCurrentLossRatio.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginCalculateCurrentLossRatio
            ' Throws, so the calculation can only be run synchronously.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Hidden End member for the loss-ratio calculation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndCalculateCurrentLossRatio(ByVal e As IAsyncResult) As PolicyService.CalculateCurrentLossRatio.Response Implements IPolicyService.EndCalculateCurrentLossRatio
            ' Throws regardless of e.
            Throw New NotImplementedException
        End Function

#End Region

#Region "Rule Log"

        ''' <summary>
        ''' Loads rule log data by forwarding the RuleLogLoad request to ProxyBase.
        ''' </summary>
        Public Function RuleLogLoad(ByVal request As PolicyService.RuleLogLoad.Request) As PolicyService.RuleLogLoad.Response Implements IPolicyService.RuleLogLoad
            ' Literal name "RuleLogLoad".
            Return MyBase.Execute(Of PolicyService.RuleLogLoad.Request, PolicyService.RuleLogLoad.Response)(request, "RuleLogLoad")
        End Function

        ''' <summary>
        ''' Hidden from IntelliSense. Its parameters are ignored.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginRuleLogLoad(ByVal request As PolicyService.RuleLogLoad.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginRuleLogLoad
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Hidden End member for RuleLogLoad.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndRuleLogLoad(ByVal e As IAsyncResult) As PolicyService.RuleLogLoad.Response Implements IPolicyService.EndRuleLogLoad
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function

#End Region

#Region "Rule Override"

        ''' <summary>
        ''' Same relay shape as RuleLogLoad, but for rule overrides. The two use separate request
        ''' and response types.
        ''' </summary>
        Public Function RuleOverrideLoad(ByVal request As PolicyService.RuleOverrideLoad.Request) As PolicyService.RuleOverrideLoad.Response Implements IPolicyService.RuleOverrideLoad
            ' Literal name "RuleOverrideLoad".
            Return MyBase.Execute(Of PolicyService.RuleOverrideLoad.Request, PolicyService.RuleOverrideLoad.Response)(request, "RuleOverrideLoad")
        End Function

        ''' <summary>
        ''' Hidden Begin member for RuleOverrideLoad.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginRuleOverrideLoad(ByVal request As PolicyService.RuleOverrideLoad.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginRuleOverrideLoad
            ' Throws on every call.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Hidden End member for RuleOverrideLoad.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndRuleOverrideLoad(ByVal e As IAsyncResult) As PolicyService.RuleOverrideLoad.Response Implements IPolicyService.EndRuleOverrideLoad
            ' Throws on every call.
            Throw New NotImplementedException
        End Function

#End Region

#Region "Term Information"
        ''' <summary>
        ''' Returns term information exactly as Execute supplies it.
        ''' </summary>
        Public Function LoadTermInformation(ByVal request As PolicyService.LoadTermInformation.Request) As PolicyService.LoadTermInformation.Response Implements IPolicyService.LoadTermInformation
            ' Literal name "LoadTermInformation".
            Return MyBase.Execute(Of PolicyService.LoadTermInformation.Request, PolicyService.LoadTermInformation.Response)(request, "LoadTermInformation")
        End Function

        ''' <summary>
        ''' Hidden Begin member for term information.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadTermInformation(ByVal request As PolicyService.LoadTermInformation.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadTermInformation
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Hidden End member for term information.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadTermInformation(ByVal e As IAsyncResult) As PolicyService.LoadTermInformation.Response Implements IPolicyService.EndLoadTermInformation
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function


#End Region


#Region "Miscellaneous Charges"

        ''' <summary>
        ''' Fetches miscellaneous charges via the base Execute.
        ''' </summary>
        Public Function GetMiscellaneousCharges(ByVal request As PolicyService.GetMiscellaneousCharges.Request) As PolicyService.GetMiscellaneousCharges.Response Implements IPolicyService.GetMiscellaneousCharges
            ' Literal name "GetMiscellaneousCharges".
            Return MyBase.Execute(Of PolicyService.GetMiscellaneousCharges.Request, PolicyService.GetMiscellaneousCharges.Response)(request, "GetMiscellaneousCharges")
        End Function

        ''' <summary>
        ''' Unlike the members above, this Begin member has no EditorBrowsable attribute, so
        ''' IntelliSense lists it, yet calling it still fails.
        ''' </summary>
        Public Function BeginGetMiscellaneousCharges(ByVal request As PolicyService.GetMiscellaneousCharges.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetMiscellaneousCharges
            ' Throws NotImplementedException with the explicit empty argument list.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Also visible in IntelliSense, and also throws on every call.
        ''' </summary>
        Public Function EndGetMiscellaneousCharges(ByVal e As IAsyncResult) As PolicyService.GetMiscellaneousCharges.Response Implements IPolicyService.EndGetMiscellaneousCharges
            ' Throws NotImplementedException.
            Throw New NotImplementedException()
        End Function

#End Region

#Region "Existing Misc Charges"
        ''' <summary>
        ''' Loads existing miscellaneous charges. This is a separate operation from
        ''' GetMiscellaneousCharges, with its own request and response types.
        ''' </summary>
        Public Function LoadExistingMiscCharges(ByVal request As PolicyService.LoadExistingMiscCharges.Request) As PolicyService.LoadExistingMiscCharges.Response Implements IPolicyService.LoadExistingMiscCharges
            ' Literal name "LoadExistingMiscCharges".
            Return MyBase.Execute(Of PolicyService.LoadExistingMiscCharges.Request, PolicyService.LoadExistingMiscCharges.Response)(request, "LoadExistingMiscCharges")
        End Function

        ''' <summary>
        ''' The fully qualified System.IAsyncResult is the same type as the bare IAsyncResult used
        ''' elsewhere in the class. This member is not hidden from IntelliSense.
        ''' </summary>
        Public Function BeginLoadExistingMiscCharges(ByVal request As PolicyService.LoadExistingMiscCharges.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IPolicyService.BeginLoadExistingMiscCharges
            ' Throws NotImplementedException.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Visible End member that accepts an IAsyncResult only to throw.
        ''' </summary>
        Public Function EndLoadExistingMiscCharges(ByVal e As System.IAsyncResult) As PolicyService.LoadExistingMiscCharges.Response Implements IPolicyService.EndLoadExistingMiscCharges
            ' Throws NotImplementedException.
            Throw New NotImplementedException()
        End Function
#End Region

#Region "PolicyActivity"
        ''' <summary>
        ''' For this operation only the synchronous member appears in this file, with no Begin/End
        ''' pair beside it.
        ''' </summary>
        Public Function LoadPolicyActivities(ByVal request As PolicyService.LoadPolicyActivities.Request) As PolicyService.LoadPolicyActivities.Response Implements IPolicyService.LoadPolicyActivities
            ' Literal name "LoadPolicyActivities".
            Return MyBase.Execute(Of PolicyService.LoadPolicyActivities.Request, PolicyService.LoadPolicyActivities.Response)(request, "LoadPolicyActivities")
        End Function

#End Region


        ''' <summary>
        ''' Sits outside any region and uses the unqualified Execute, like the Policy Data members.
        ''' No Begin/End pair accompanies it here.
        ''' </summary>
        Public Function LoadAgencyDashboardData(request As PolicyService.LoadAgencyDashboardData.Request) As PolicyService.LoadAgencyDashboardData.Response Implements IPolicyService.LoadAgencyDashboardData
            ' Literal name "LoadAgencyDashboardData".
            Return Execute(Of PolicyService.LoadAgencyDashboardData.Request, PolicyService.LoadAgencyDashboardData.Response)(request, "LoadAgencyDashboardData")
        End Function

#Region "Policy Promo"

        ''' <summary>
        ''' Looks up a policy promo through the base Execute.
        ''' </summary>
        Public Function LookupPolicyPromo(request As PolicyService.LookupPolicyPromo.Request) As PolicyService.LookupPolicyPromo.Response Implements IPolicyService.LookupPolicyPromo
            ' Literal name "LookupPolicyPromo".
            Return MyBase.Execute(Of PolicyService.LookupPolicyPromo.Request, PolicyService.LookupPolicyPromo.Response)(request, "LookupPolicyPromo")
        End Function

        ''' <summary>
        ''' Visible in IntelliSense because it has no EditorBrowsable attribute, but it always
        ''' throws.
        ''' </summary>
        Public Function BeginLookupPolicyPromo(request As PolicyService.LookupPolicyPromo.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IPolicyService.BeginLookupPolicyPromo
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Visible End member that throws.
        ''' </summary>
        Public Function EndLookupPolicyPromo(e As IAsyncResult) As PolicyService.LookupPolicyPromo.Response Implements IPolicyService.EndLookupPolicyPromo
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function

#End Region

#Region "Policy Promo Category"

        ''' <summary>
        ''' Loads promo categories for a single promo type.
        ''' </summary>
        Public Function LoadPolicyPromoCategoriesFilteredByPolicyPromoType(request As PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoType.Request) As PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoType.Response Implements IPolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoType
            ' This literal and the one in the next operation differ only by a trailing s. Copying
            ' one into the other would still compile but would pass Execute the other operation's
            ' name.
            Return MyBase.Execute(Of PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoType.Request, PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoType.Response)(request, "LoadPolicyPromoCategoriesFilteredByPolicyPromoType")
        End Function

        ''' <summary>
        ''' Visible Begin member for the single-type filter. It always throws.
        ''' </summary>
        Public Function BeginLoadPolicyPromoCategoriesFilteredByPolicyPromoType(request As PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoType.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadPolicyPromoCategoriesFilteredByPolicyPromoType
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Visible End member for the single-type filter.
        ''' </summary>
        Public Function EndLoadPolicyPromoCategoriesFilteredByPolicyPromoType(e As IAsyncResult) As PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoType.Response Implements IPolicyService.EndLoadPolicyPromoCategoriesFilteredByPolicyPromoType
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Plural variant that filters by several promo types, using its own request and response
        ''' classes.
        ''' </summary>
        Public Function LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes(request As PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes.Request) As PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes.Response Implements IPolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes
            ' Literal name ending in "Types", matching this method rather than the singular one
            ' above.
            Return MyBase.Execute(Of PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes.Request, PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes.Response)(request, "LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes")
        End Function

        ''' <summary>
        ''' Visible Begin member for the multi-type filter.
        ''' </summary>
        Public Function BeginLoadPolicyPromoCategoriesFilteredByPolicyPromoTypes(request As PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadPolicyPromoCategoriesFilteredByPolicyPromoTypes
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Visible End member for the multi-type filter.
        ''' </summary>
        Public Function EndLoadPolicyPromoCategoriesFilteredByPolicyPromoTypes(e As IAsyncResult) As PolicyService.LoadPolicyPromoCategoriesFilteredByPolicyPromoTypes.Response Implements IPolicyService.EndLoadPolicyPromoCategoriesFilteredByPolicyPromoTypes
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function


#End Region

#Region "Client Snapshot"

        ''' <summary>
        ''' Loads a client snapshot. The snapshot contents are whatever Execute returns in the
        ''' response.
        ''' </summary>
        Public Function LoadClientSnapshot(request As PolicyService.LoadClientSnapshot.Request) As PolicyService.LoadClientSnapshot.Response Implements IPolicyService.LoadClientSnapshot
            ' GetCurrentMethod.Name yields "LoadClientSnapshot" here.
            Return Execute(Of PolicyService.LoadClientSnapshot.Request, PolicyService.LoadClientSnapshot.Response)(request, GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the snapshot load.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadClientSnapshot(request As PolicyService.LoadClientSnapshot.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadClientSnapshot
            ' Throws on every call.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Hidden End member for the snapshot load.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadClientSnapshot(e As IAsyncResult) As PolicyService.LoadClientSnapshot.Response Implements IPolicyService.EndLoadClientSnapshot
            ' Throws on every call.
            Throw New NotImplementedException
        End Function

#End Region

#Region "Client Conversation"

        ''' <summary>
        ''' Saves a client conversation by relaying the request. No save happens in this class
        ''' itself.
        ''' </summary>
        Public Function SaveClientConversation(request As PolicyService.SaveClientConversation.Request) As PolicyService.SaveClientConversation.Response Implements IPolicyService.SaveClientConversation
            ' The reflected name evaluates to "SaveClientConversation", so the method name and the
            ' name Execute receives stay in step.
            Return Execute(Of PolicyService.SaveClientConversation.Request, PolicyService.SaveClientConversation.Response)(request, GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for saving a conversation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSaveClientConversation(request As PolicyService.SaveClientConversation.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveClientConversation
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Hidden End member for saving a conversation. It is the last of the interface-only stubs.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveClientConversation(e As IAsyncResult) As PolicyService.SaveClientConversation.Response Implements IPolicyService.EndSaveClientConversation
            ' Throws NotImplementedException.
            Throw New NotImplementedException
        End Function

#End Region

    End Class

End Namespace
