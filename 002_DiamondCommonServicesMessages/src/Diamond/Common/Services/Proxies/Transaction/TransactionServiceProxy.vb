' Forwards the transaction service's operations from callers to a business object reached through
' ProxyBase, so callers can program against ITransactionService without knowing how the call is
' carried out. Each synchronous operation hands its request and an operation name to the inherited
' generic Execute and returns whatever Execute gives back, typed as that operation's Response. For
' most operations the name comes from reflection on the running method, so the proxy method's own
' spelling is what travels with the request. The GetBusinessObject override supplies ProxyBase
' with fixed service, assembly and type strings plus that method name. The Begin/End members exist
' to meet the interface's asynchronous pattern and do not reach Execute.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.TransactionService
Imports Diamond.Common.Services.Messages.TransactionService.GetFirstNonProRataEffDate
Imports Diamond.Common.Services.Messages.TransactionService.GetSubmitAppInfo
Imports Diamond.Common.Services.Messages.TransactionService.GetSubmitTransInfo
Imports Diamond.Common.Services.Messages.TransactionService.HasRenewalOffer
Imports Diamond.Common.Services.Messages.TransactionService.HasRenewalUnderwriting
Imports Diamond.Common.Services.Messages.TransactionService.IsTransactionOutOfSequence
Imports Diamond.Common.Services.Messages.TransactionService.ProcessCompanySpecificWarningsAtSubmission
Imports Diamond.Common.Services.Messages.TransactionService.ProcessPolicyPurge
Imports Diamond.Common.Services.Messages.TransactionService.ProcessQuotePurge
Imports Diamond.Common.Services.Messages.TransactionService.ProcessSpecificDateABT
Imports Diamond.Common.Services.Messages.TransactionService.RecalculateWrittenPremium
Imports Diamond.Common.Services.Messages.TransactionService.RecalculateWrittenPremiumForAllPolicies
Imports Diamond.Common.Services.Messages.TransactionService.ReferredByChangeSave
Imports Diamond.Common.Services.Messages.TransactionService.ReferredByChangeWillResultInVersionChange
Imports Diamond.Common.Services.Messages.TransactionService.RenewalOfferIssuedExists
Imports Diamond.Common.Services.Messages.TransactionService.RenewalOfferOnlyExists
Imports Diamond.Common.Services.Messages.TransactionService.ShouldReferredByBeEnabled
Imports Diamond.Common.Services.Messages.TransactionService.ShouldAskToAllowImageToBeDeleted
Imports Diamond.Common.Services.Messages.TransactionService.SynchronizePackagePolicy
Imports Diamond.Common.Services.Messages.TransactionService.CancelStatusSearchResults
Imports Diamond.Common.Services.Messages.TransactionService.SubmitTransaction
Imports Diamond.Common.Services.Messages.TransactionService.GetLimitedAgencyInfo

Namespace Global.Diamond.Common.Services.Proxies.Transaction
	''' <summary>
	''' Declares no fields of its own, so each call depends only on its request, the operation name
	''' and whatever ProxyBase holds; any per-call state lives in the base class. Most operations
	''' come as a group of three members: a synchronous method that calls Execute, then a Begin and
	''' an End member hidden from the editor. GetAllPolicyIds, HasRenewalOffer,
	''' HasRenewalUnderwriting, SubmitCancellationCorrection and GetLimitedAgencyInfo have only the
	''' synchronous member.
	''' </summary>
	Public Class TransactionServiceProxy
		Inherits ProxyBase
		Implements ITransactionService

		''' <summary>
		''' The only override in the class, and the one place where the service's identity is set.
		''' It does no work of its own: it passes the incoming methodName unchanged to
		''' GetBusinessObjectInternal, typed on ITransactionService, together with three constant
		''' strings. A method name passed to Execute by the members below therefore has to make
		''' sense to whatever ProxyBase does with it.
		''' </summary>
		Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
			' The three literals, a service name, an assembly name and a full type name, are the
			' same on every call. Renaming the service class or moving it to another assembly
			' means editing these strings, because nothing in this file computes them.
			Return GetBusinessObjectInternal(Of ITransactionService)("TransactionService", "Diamond.Services", "Diamond.Services.TransactionService", methodName)
		End Function

		''' <summary>
		''' The method is spelled GetOutofSeqInfo, with a lower-case f, while the interface member
		''' it implements is GetOutOfSeqInfo. The Implements clause binds them regardless of
		''' spelling, but the reflected name sent to Execute follows the proxy method's spelling.
		''' </summary>
		Public Function GetOutofSeqInfo(ByVal request As GetOutOfSeqInfo.Request) As GetOutOfSeqInfo.Response Implements ITransactionService.GetOutOfSeqInfo
			' GetCurrentMethod().Name runs reflection on each call and yields the name of this
			' method. Traced here it produces "GetOutofSeqInfo", not the interface's
			' "GetOutOfSeqInfo", and that exact string is what Execute receives as the operation
			' name.
			Return Execute(Of GetOutOfSeqInfo.Request, GetOutOfSeqInfo.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		''' <summary>
		''' EditorBrowsableState.Never hides this member from IntelliSense in code that references
		''' the assembly. The method is still public and callable, and it stays because the
		''' interface requires a Begin/End pair.
		''' </summary>
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginGetOutofSeqInfo(ByVal request As GetOutOfSeqInfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginGetOutOfSeqInfo
			' Raises NotImplementedException immediately and never reaches Execute, so the
			' request, callback and state object are not used. Callers that need a result call
			' GetOutofSeqInfo instead.
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndGetOutofSeqInfo(ByVal e As System.IAsyncResult) As GetOutOfSeqInfo.Response Implements ITransactionService.EndGetOutOfSeqInfo
			' Like its Begin partner, this throws before looking at the IAsyncResult, so there is
			' no asynchronous result to collect from this proxy.
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Same dispatch as the other synchronous members: the request goes to Execute with the
		''' reflected name "GetSubmitAppInfo". Both type arguments are the message pair named in the
		''' signature, so the result comes back already typed as the Response and needs no cast
		''' here.
		''' </summary>
		Public Function GetSubmitAppInfo(ByVal request As GetSubmitAppInfo.Request) As GetSubmitAppInfo.Response Implements ITransactionService.GetSubmitAppInfo
			Return Execute(Of GetSubmitAppInfo.Request, GetSubmitAppInfo.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginGetSubmitAppInfo(ByVal request As GetSubmitAppInfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginGetSubmitAppInfo
			' The (callback, object) parameters follow the standard Begin/End asynchronous
			' pattern, but this body never calls the callback.
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndGetSubmitAppInfo(ByVal e As System.IAsyncResult) As GetSubmitAppInfo.Response Implements ITransactionService.EndGetSubmitAppInfo
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Passes the operation name "GetSubmitTransInfo" through reflection. Renaming this method
		''' changes that name, even if the Implements clause is updated to match.
		''' </summary>
		Public Function GetSubmitTransInfo(ByVal request As GetSubmitTransInfo.Request) As GetSubmitTransInfo.Response Implements ITransactionService.GetSubmitTransInfo
			Return Execute(Of GetSubmitTransInfo.Request, GetSubmitTransInfo.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginGetSubmitTransInfo(ByVal request As GetSubmitTransInfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginGetSubmitTransInfo
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndGetSubmitTransInfo(ByVal e As System.IAsyncResult) As GetSubmitTransInfo.Response Implements ITransactionService.EndGetSubmitTransInfo
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' This is the longest type name in the file. Its Request and Response types are resolved
		''' through the imported ProcessCompanySpecificWarningsAtSubmission namespace, and the
		''' operation name sent to Execute is the method name, spelled the same as the interface
		''' member.
		''' </summary>
		Public Function ProcessCompanySpecificWarningsAtSubmission(ByVal request As ProcessCompanySpecificWarningsAtSubmission.Request) As ProcessCompanySpecificWarningsAtSubmission.Response Implements ITransactionService.ProcessCompanySpecificWarningsAtSubmission
			Return Execute(Of ProcessCompanySpecificWarningsAtSubmission.Request, ProcessCompanySpecificWarningsAtSubmission.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginProcessCompanySpecificWarningsAtSubmission(ByVal request As ProcessCompanySpecificWarningsAtSubmission.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginProcessCompanySpecificWarningsAtSubmission
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndProcessCompanySpecificWarningsAtSubmission(ByVal e As System.IAsyncResult) As ProcessCompanySpecificWarningsAtSubmission.Response Implements ITransactionService.EndProcessCompanySpecificWarningsAtSubmission
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Passes "GetFirstNonProRataEffDate" to Execute. Computing the date is left entirely to
		''' the other side of Execute, and this method returns whatever Response it receives
		''' unchanged.
		''' </summary>
		Public Function GetFirstNonProRataEffDate(ByVal request As GetFirstNonProRataEffDate.Request) As GetFirstNonProRataEffDate.Response Implements ITransactionService.GetFirstNonProRataEffDate
			Return Execute(Of GetFirstNonProRataEffDate.Request, GetFirstNonProRataEffDate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginGetFirstNonProRataEffDate(ByVal request As GetFirstNonProRataEffDate.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginGetFirstNonProRataEffDate
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndGetFirstNonProRataEffDate(ByVal e As System.IAsyncResult) As GetFirstNonProRataEffDate.Response Implements ITransactionService.EndGetFirstNonProRataEffDate
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' AdjustExpDateToMatchOriginalInceptionDate has no Imports line of its own. Its Request
		''' and Response are found through the Diamond.Common.Services.Messages.TransactionService
		''' import, so the qualified name AdjustExpDateToMatchOriginalInceptionDate.Request is
		''' enough here.
		''' </summary>
		Public Function AdjustExpDateToMatchOriginalInceptionDate(ByVal request As AdjustExpDateToMatchOriginalInceptionDate.Request) As AdjustExpDateToMatchOriginalInceptionDate.Response Implements ITransactionService.AdjustExpDateToMatchOriginalInceptionDate
			Return Execute(Of AdjustExpDateToMatchOriginalInceptionDate.Request, AdjustExpDateToMatchOriginalInceptionDate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginAdjustExpDateToMatchOriginalInceptionDate(ByVal request As AdjustExpDateToMatchOriginalInceptionDate.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginAdjustExpDateToMatchOriginalInceptionDate
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndAdjustExpDateToMatchOriginalInceptionDate(ByVal e As System.IAsyncResult) As AdjustExpDateToMatchOriginalInceptionDate.Response Implements ITransactionService.EndAdjustExpDateToMatchOriginalInceptionDate
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Passes "ProcessQuotePurge" to Execute with the purge request. The proxy adds no
		''' confirmation or filtering of its own, so anything the request asks for reaches the
		''' service unchanged.
		''' </summary>
		Public Function ProcessQuotePurge(ByVal request As ProcessQuotePurge.Request) As ProcessQuotePurge.Response Implements ITransactionService.ProcessQuotePurge
			Return Execute(Of ProcessQuotePurge.Request, ProcessQuotePurge.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginProcessQuotePurge(ByVal request As ProcessQuotePurge.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginProcessQuotePurge
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndProcessQuotePurge(ByVal e As System.IAsyncResult) As ProcessQuotePurge.Response Implements ITransactionService.EndProcessQuotePurge
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Same shape as ProcessQuotePurge, but it uses its own message types and the operation
		''' name "ProcessPolicyPurge". The two purge methods are therefore routed separately even
		''' though their bodies look alike.
		''' </summary>
		Public Function ProcessPolicyPurge(ByVal request As ProcessPolicyPurge.Request) As ProcessPolicyPurge.Response Implements ITransactionService.ProcessPolicyPurge
			Return Execute(Of ProcessPolicyPurge.Request, ProcessPolicyPurge.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginProcessPolicyPurge(ByVal request As ProcessPolicyPurge.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginProcessPolicyPurge
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndProcessPolicyPurge(ByVal e As System.IAsyncResult) As ProcessPolicyPurge.Response Implements ITransactionService.EndProcessPolicyPurge
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' The call is split over two lines with implicit continuation after the opening
		''' parenthesis. The behavior is the same as the one-line calls: the request and the
		''' reflected name "RecalculateWrittenPremiumForAllPolicies" go to Execute.
		''' </summary>
		Public Function RecalculateWrittenPremiumForAllPolicies(ByVal request As RecalculateWrittenPremiumForAllPolicies.Request) As RecalculateWrittenPremiumForAllPolicies.Response Implements ITransactionService.RecalculateWrittenPremiumForAllPolicies
			Return Execute(Of RecalculateWrittenPremiumForAllPolicies.Request, RecalculateWrittenPremiumForAllPolicies.Response)(
				request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginRecalculateWrittenPremiumForAllPolicies(ByVal request As RecalculateWrittenPremiumForAllPolicies.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginRecalculateWrittenPremiumForAllPolicies
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndRecalculateWrittenPremiumForAllPolicies(ByVal e As System.IAsyncResult) As RecalculateWrittenPremiumForAllPolicies.Response Implements ITransactionService.EndRecalculateWrittenPremiumForAllPolicies
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' The single-policy counterpart of RecalculateWrittenPremiumForAllPolicies. It has
		''' separate message types and sends the operation name "RecalculateWrittenPremium", so the
		''' two calls cannot be mixed up at the Execute boundary.
		''' </summary>
		Public Function RecalculateWrittenPremium(ByVal request As RecalculateWrittenPremium.Request) As RecalculateWrittenPremium.Response Implements ITransactionService.RecalculateWrittenPremium
			Return Execute(Of RecalculateWrittenPremium.Request, RecalculateWrittenPremium.Response)(
			   request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginRecalculateWrittenPremium(ByVal request As RecalculateWrittenPremium.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginRecalculateWrittenPremium
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndRecalculateWrittenPremium(ByVal e As System.IAsyncResult) As RecalculateWrittenPremium.Response Implements ITransactionService.EndRecalculateWrittenPremium
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Uses the same ProcessSpecificDateABT.Request and Response types as
		''' ProcessSpecificDateABT below, so the message type alone does not tell the two operations
		''' apart. Only the reflected operation name does: this one sends
		''' "ProcessSpecificDateABTPlans" and the other sends "ProcessSpecificDateABT". Renaming
		''' either method would change which name the shared request carries.
		''' </summary>
		Public Function ProcessSpecificDateABTPlans(ByVal request As ProcessSpecificDateABT.Request) As ProcessSpecificDateABT.Response Implements ITransactionService.ProcessSpecificDateABTPlans
			Return Execute(Of ProcessSpecificDateABT.Request, ProcessSpecificDateABT.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		''' <summary>
		''' Shares its parameter types with BeginProcessSpecificDateABT, but it implements a
		''' different interface member, so each Begin member matches only its own synchronous
		''' operation.
		''' </summary>
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginProcessSpecificDateABTPlans(ByVal request As ProcessSpecificDateABT.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginProcessSpecificDateABTPlans
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndProcessSpecificDateABTPlans(ByVal e As System.IAsyncResult) As ProcessSpecificDateABT.Response Implements ITransactionService.EndProcessSpecificDateABTPlans
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Same request and response types as ProcessSpecificDateABTPlans, but the operation name
		''' given to Execute is "ProcessSpecificDateABT". For example, the same Request object
		''' passed to both methods is sent under two different names.
		''' </summary>
		Public Function ProcessSpecificDateABT(ByVal request As ProcessSpecificDateABT.Request) As ProcessSpecificDateABT.Response Implements ITransactionService.ProcessSpecificDateABT
			Return Execute(Of ProcessSpecificDateABT.Request, ProcessSpecificDateABT.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		''' <summary>
		''' The declaration spans three lines. The trailing underscore carries it onto the line with
		''' the As clause and Implements clause, and the signature matches the single-line Begin
		''' members elsewhere in the file.
		''' </summary>
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginProcessSpecificDateABT(ByVal request As ProcessSpecificDateABT.Request,
													ByVal callback As System.AsyncCallback, ByVal [object] As Object) _
													As System.IAsyncResult Implements ITransactionService.BeginProcessSpecificDateABT
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndProcessSpecificDateABT(ByVal e As System.IAsyncResult) As ProcessSpecificDateABT.Response Implements ITransactionService.EndProcessSpecificDateABT
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' NewTEffDateWillResultInVersionChange is resolved through the TransactionService messages
		''' import, because it has no dedicated Imports line. Execute receives
		''' "NewTEffDateWillResultInVersionChange" as the name, and the answer to whether a version
		''' change would result is whatever the Response carries.
		''' </summary>
		Public Function NewTEffDateWillResultInVersionChange(ByVal request As NewTEffDateWillResultInVersionChange.Request) As NewTEffDateWillResultInVersionChange.Response Implements ITransactionService.NewTEffDateWillResultInVersionChange
			Return Execute(Of NewTEffDateWillResultInVersionChange.Request, NewTEffDateWillResultInVersionChange.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginNewTEffDateWillResultInVersionChange(ByVal request As NewTEffDateWillResultInVersionChange.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginNewTEffDateWillResultInVersionChange
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndNewTEffDateWillResultInVersionChange(ByVal e As System.IAsyncResult) As NewTEffDateWillResultInVersionChange.Response Implements ITransactionService.EndNewTEffDateWillResultInVersionChange
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' The referred-by counterpart of NewTEffDateWillResultInVersionChange. It passes
		''' "ReferredByChangeWillResultInVersionChange" and can be called before
		''' ReferredByChangeSave, but this proxy does not enforce that order.
		''' </summary>
		Public Function ReferredByChangeWillResultInVersionChange(ByVal request As ReferredByChangeWillResultInVersionChange.Request) As ReferredByChangeWillResultInVersionChange.Response Implements ITransactionService.ReferredByChangeWillResultInVersionChange
			Return Execute(Of ReferredByChangeWillResultInVersionChange.Request, ReferredByChangeWillResultInVersionChange.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginReferredByChangeWillResultInVersionChange(ByVal request As ReferredByChangeWillResultInVersionChange.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginReferredByChangeWillResultInVersionChange
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndReferredByChangeWillResultInVersionChange(ByVal e As System.IAsyncResult) As ReferredByChangeWillResultInVersionChange.Response Implements ITransactionService.EndReferredByChangeWillResultInVersionChange
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Passes "ShouldReferredByBeEnabled" to Execute. The proxy keeps no cached result, so each
		''' call goes through Execute again, even when the same request is sent twice.
		''' </summary>
		Public Function ShouldReferredByBeEnabled(ByVal request As ShouldReferredByBeEnabled.Request) As ShouldReferredByBeEnabled.Response Implements ITransactionService.ShouldReferredByBeEnabled
			Return Execute(Of ShouldReferredByBeEnabled.Request, ShouldReferredByBeEnabled.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginShouldReferredByBeEnabled(ByVal request As ShouldReferredByBeEnabled.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginShouldReferredByBeEnabled
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndShouldReferredByBeEnabled(ByVal e As System.IAsyncResult) As ShouldReferredByBeEnabled.Response Implements ITransactionService.EndShouldReferredByBeEnabled
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Passes "ReferredByChangeSave". This proxy does not check that ShouldReferredByBeEnabled
		''' or ReferredByChangeWillResultInVersionChange was called first, so any required order has
		''' to be kept by the caller.
		''' </summary>
		Public Function ReferredByChangeSave(ByVal request As ReferredByChangeSave.Request) As ReferredByChangeSave.Response Implements ITransactionService.ReferredByChangeSave
			Return Execute(Of ReferredByChangeSave.Request, ReferredByChangeSave.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginReferredByChangeSave(ByVal request As ReferredByChangeSave.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginReferredByChangeSave
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndReferredByChangeSave(ByVal e As System.IAsyncResult) As ReferredByChangeSave.Response Implements ITransactionService.EndReferredByChangeSave
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' IsNewExpDateValid is another message type without its own Imports line. The validity
		''' answer comes from the Response returned by Execute, and no local check is done here.
		''' </summary>
		Public Function IsNewExpDateValid(ByVal request As IsNewExpDateValid.Request) As IsNewExpDateValid.Response Implements ITransactionService.IsNewExpDateValid
			Return Execute(Of IsNewExpDateValid.Request, IsNewExpDateValid.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginIsNewExpDateValid(ByVal request As IsNewExpDateValid.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginIsNewExpDateValid
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndIsNewExpDateValid(ByVal e As System.IAsyncResult) As IsNewExpDateValid.Response Implements ITransactionService.EndIsNewExpDateValid
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Passes "ProcessAutomaticNonRenewals" to Execute. The call is synchronous, so the caller
		''' waits for however long the processing behind Execute takes.
		''' </summary>
		Public Function ProcessAutomaticNonRenewals(ByVal request As ProcessAutomaticNonRenewals.Request) As ProcessAutomaticNonRenewals.Response Implements ITransactionService.ProcessAutomaticNonRenewals
			Return Execute(Of ProcessAutomaticNonRenewals.Request, ProcessAutomaticNonRenewals.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginProcessAutomaticNonRenewals(ByVal request As ProcessAutomaticNonRenewals.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginProcessAutomaticNonRenewals
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndProcessAutomaticNonRenewals(ByVal e As System.IAsyncResult) As ProcessAutomaticNonRenewals.Response Implements ITransactionService.EndProcessAutomaticNonRenewals
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Passes "ShouldAskToAllowImageToBeDeleted" to Execute. This is one of several
		''' question-style operations here that only relay a request and return the service's
		''' Response.
		''' </summary>
		Public Function ShouldAskToAllowImageToBeDeleted(ByVal request As ShouldAskToAllowImageToBeDeleted.Request) As ShouldAskToAllowImageToBeDeleted.Response Implements ITransactionService.ShouldAskToAllowImageToBeDeleted
			Return Execute(Of ShouldAskToAllowImageToBeDeleted.Request, ShouldAskToAllowImageToBeDeleted.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginShouldAskToAllowImageToBeDeleted(ByVal request As ShouldAskToAllowImageToBeDeleted.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginShouldAskToAllowImageToBeDeleted
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndShouldAskToAllowImageToBeDeleted(ByVal e As System.IAsyncResult) As ShouldAskToAllowImageToBeDeleted.Response Implements ITransactionService.EndShouldAskToAllowImageToBeDeleted
			Throw New NotImplementedException()
		End Function

	  ''' <summary>
	  ''' Unlike most members, this one passes the operation name as a literal string instead of
	  ''' reading it by reflection. Renaming the method therefore leaves the name sent to Execute
	  ''' unchanged, and renaming the service operation means editing the literal as well. It also
	  ''' has no Begin/End pair.
	  ''' </summary>
	  Public Function SubmitCancellationCorrection(ByVal request As SubmitCancellationCorrection.Request) As SubmitCancellationCorrection.Response Implements ITransactionService.SubmitCancellationCorrection
			' The literal "SubmitCancellationCorrection" matches the method name today. Because it
			' is a literal, it will not follow the method if the method is renamed.
			Return Execute(Of SubmitCancellationCorrection.Request, SubmitCancellationCorrection.Response)(request, "SubmitCancellationCorrection")
		End Function

		''' <summary>
		''' Passes "SubmitTransaction" by reflection. SubmitTransaction is imported separately from
		''' SubmitCancellationCorrection, and the two use different message types, so they are
		''' routed independently.
		''' </summary>
		Public Function SubmitTransaction(ByVal request As SubmitTransaction.Request) As SubmitTransaction.Response Implements ITransactionService.SubmitTransaction
			Return Execute(Of SubmitTransaction.Request, SubmitTransaction.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginSubmitTransaction(ByVal request As SubmitTransaction.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginSubmitTransaction
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndSubmitTransaction(ByVal e As System.IAsyncResult) As SubmitTransaction.Response Implements ITransactionService.EndSubmitTransaction
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Passes "IsTransactionOutOfSequence". It is a separate operation from GetOutofSeqInfo: it
		''' has its own message types, and its operation name matches the interface spelling
		''' exactly.
		''' </summary>
		Public Function IsTransactionOutOfSequence(ByVal request As IsTransactionOutOfSequence.Request) As IsTransactionOutOfSequence.Response Implements ITransactionService.IsTransactionOutOfSequence
			Return Execute(Of IsTransactionOutOfSequence.Request, IsTransactionOutOfSequence.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginIsTransactionOutOfSequence(ByVal request As IsTransactionOutOfSequence.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginIsTransactionOutOfSequence
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndIsTransactionOutOfSequence(ByVal e As System.IAsyncResult) As IsTransactionOutOfSequence.Response Implements ITransactionService.EndIsTransactionOutOfSequence
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' DoesPolicyImageStillExist has no dedicated Imports line and resolves through the
		''' TransactionService messages namespace. The existence answer is whatever the Response
		''' carries back from Execute.
		''' </summary>
		Public Function DoesPolicyImageStillExist(ByVal request As DoesPolicyImageStillExist.Request) As DoesPolicyImageStillExist.Response Implements ITransactionService.DoesPolicyImageStillExist
			Return Execute(Of DoesPolicyImageStillExist.Request, DoesPolicyImageStillExist.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginDoesPolicyImageStillExist(ByVal request As DoesPolicyImageStillExist.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginDoesPolicyImageStillExist
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Hidden from the editor like the other End members. This one is separated from its Begin
		''' partner by a blank line, which has no effect on behavior.
		''' </summary>
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndDoesPolicyImageStillExist(ByVal e As System.IAsyncResult) As DoesPolicyImageStillExist.Response Implements ITransactionService.EndDoesPolicyImageStillExist
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Passes "SynchronizePackagePolicy" to Execute. Any synchronization happens on the far
		''' side of Execute, and this method only relays the request and returns the result.
		''' </summary>
		Public Function SynchronizePackagePolicy(ByVal request As SynchronizePackagePolicy.Request) As SynchronizePackagePolicy.Response Implements ITransactionService.SynchronizePackagePolicy
			Return Execute(Of SynchronizePackagePolicy.Request, SynchronizePackagePolicy.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginSynchronizePackagePolicy(ByVal request As SynchronizePackagePolicy.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginSynchronizePackagePolicy
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndSynchronizePackagePolicy(ByVal e As System.IAsyncResult) As SynchronizePackagePolicy.Response Implements ITransactionService.EndSynchronizePackagePolicy
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Passes "CancelStatusSearchResults". Its message types come from the dedicated
		''' CancelStatusSearchResults import.
		''' </summary>
		Public Function CancelStatusSearchResults(ByVal request As CancelStatusSearchResults.Request) As CancelStatusSearchResults.Response Implements ITransactionService.CancelStatusSearchResults
			Return Execute(Of CancelStatusSearchResults.Request, CancelStatusSearchResults.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginCancelStatusSearchResults(ByVal request As CancelStatusSearchResults.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginCancelStatusSearchResults
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndCancelStatusSearchResults(ByVal e As System.IAsyncResult) As CancelStatusSearchResults.Response Implements ITransactionService.EndCancelStatusSearchResults
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Passes "RenewalOfferOnlyExists". It is a separate operation from
		''' RenewalOfferIssuedExists below and HasRenewalOffer further down, with different message
		''' types, so each asks its own question of the service.
		''' </summary>
		Public Function RenewalOfferOnlyExists(ByVal request As RenewalOfferOnlyExists.Request) As RenewalOfferOnlyExists.Response Implements ITransactionService.RenewalOfferOnlyExists
			Return Execute(Of RenewalOfferOnlyExists.Request, RenewalOfferOnlyExists.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginRenewalOfferOnlyExists(ByVal request As RenewalOfferOnlyExists.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginRenewalOfferOnlyExists
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndRenewalOfferOnlyExists(ByVal e As System.IAsyncResult) As RenewalOfferOnlyExists.Response Implements ITransactionService.EndRenewalOfferOnlyExists
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Passes "RenewalOfferIssuedExists". This is the last operation in the file that comes
		''' with a hidden Begin/End pair.
		''' </summary>
		Public Function RenewalOfferIssuedExists(ByVal request As RenewalOfferIssuedExists.Request) As RenewalOfferIssuedExists.Response Implements ITransactionService.RenewalOfferIssuedExists
			Return Execute(Of RenewalOfferIssuedExists.Request, RenewalOfferIssuedExists.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginRenewalOfferIssuedExists(ByVal request As RenewalOfferIssuedExists.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ITransactionService.BeginRenewalOfferIssuedExists
			Throw New NotImplementedException()
		End Function
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Function EndRenewalOfferIssuedExists(ByVal e As System.IAsyncResult) As RenewalOfferIssuedExists.Response Implements ITransactionService.EndRenewalOfferIssuedExists
			Throw New NotImplementedException()
		End Function
		''' <summary>
		''' Synchronous only, with no Begin/End members. GetAllPolicyIds resolves through the
		''' TransactionService messages import, and the name sent to Execute is "GetAllPolicyIds".
		''' </summary>
		Public Function GetAllPolicyIds(ByVal request As GetAllPolicyIds.Request) As GetAllPolicyIds.Response Implements ITransactionService.GetAllPolicyIds
			Return Execute(Of GetAllPolicyIds.Request, GetAllPolicyIds.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		''' <summary>
		''' Synchronous only. It passes "HasRenewalOffer", and its message types come from the
		''' dedicated HasRenewalOffer import.
		''' </summary>
		Public Function HasRenewalOffer(ByVal request As HasRenewalOffer.Request) As HasRenewalOffer.Response Implements ITransactionService.HasRenewalOffer
			Return Execute(Of HasRenewalOffer.Request, HasRenewalOffer.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function
		''' <summary>
		''' Synchronous only. It passes "HasRenewalUnderwriting" through the same reflective naming
		''' as its neighbors.
		''' </summary>
		Public Function HasRenewalUnderwriting(ByVal request As HasRenewalUnderwriting.Request) As HasRenewalUnderwriting.Response Implements ITransactionService.HasRenewalUnderwriting
			Return Execute(Of HasRenewalUnderwriting.Request, HasRenewalUnderwriting.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
		End Function

	  ''' <summary>
	  ''' Like SubmitCancellationCorrection, this member uses a literal operation name instead of
	  ''' reflection and has no Begin/End pair, so renaming the method would not change what Execute
	  ''' receives.
	  ''' </summary>
	  Public Function GetLimitedAgencyInfo(ByVal request As GetLimitedAgencyInfo.Request) As GetLimitedAgencyInfo.Response Implements ITransactionService.GetLimitedAgencyInfo
		' The literal "GetLimitedAgencyInfo" matches both the method name and the imported message
		' namespace. As a literal, it is the one value to edit if the service-side operation is
		' renamed.
		Return Execute(Of GetLimitedAgencyInfo.Request, GetLimitedAgencyInfo.Response)(request, "GetLimitedAgencyInfo")
	  End Function

	End Class
End Namespace
