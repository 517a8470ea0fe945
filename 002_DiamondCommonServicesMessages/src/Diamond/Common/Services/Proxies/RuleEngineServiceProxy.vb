Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.RuleEngineService

Namespace Global.Diamond.Common.Services.Proxies
	''' <summary>
	''' Client proxy for IRuleEngineService. Each synchronous operation hands its typed request to
	''' the inherited Execute along with an operation name. GetBusinessObject supplies the business
	''' object for that name.
	''' </summary>
	Public Class RuleEngineServiceProxy
		Inherits ProxyBase
		Implements IRuleEngineService

		''' <summary>
		''' Only methodName varies between calls. The service name and the two Diamond.Services
		''' strings are shared by every operation on this proxy, so editing them affects all of them
		''' at once.
		''' </summary>
		Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
			' The three leading literals are identical for every operation, so the methodName
			' argument is the only input that changes between calls. For example, a TestRule call
			' and a GetSystemData call differ here only in receiving "TestRule" versus
			' "GetSystemData". The IRuleEngineService type argument also applies to every
			' operation. Changing it, or any of the three literals, changes what all operations on
			' this proxy are resolved against, not just one.
			Return GetBusinessObjectInternal(Of IRuleEngineService)("RuleEngineService", "Diamond.Services",
																	"Diamond.Services.RuleEngineService", methodName)
		End Function

		''' <summary>
		''' The operation name comes from reflection: inside this method GetCurrentMethod.Name
		''' yields "EvaluatePolicyRules". Renaming the method therefore changes the name passed to
		''' Execute, so the method name must stay equal to the operation it stands for. Every method
		''' below that uses GetCurrentMethod follows the same rule.
		''' </summary>
		Public Function EvaluatePolicyRules(request As EvaluatePolicyRules.Request) As EvaluatePolicyRules.Response Implements IRuleEngineService.EvaluatePolicyRules
			' Both type arguments of Execute must be the Request and Response classes nested under
			' the same message type as this operation. The method returns Execute's result as
			' EvaluatePolicyRules.Response, so pairing it with another operation's types would
			' break the link between the request sent and the response expected. The request
			' object goes to Execute as received. The proxy does no Nothing check or validation
			' first, so Execute alone decides what happens with an empty request.
			Return Execute(Of EvaluatePolicyRules.Request, EvaluatePolicyRules.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		''' <summary>
		''' The square brackets let the Visual Basic keyword Object serve as a parameter name. Every
		''' Begin method in this class uses the same escaped name for its state argument.
		''' </summary>
		Public Function BeginEvaluatePolicyRules(request As EvaluatePolicyRules.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRuleEngineService.BeginEvaluatePolicyRules
			Throw New NotImplementedException()
		End Function

		Public Function EndEvaluatePolicyRules(e As IAsyncResult) As EvaluatePolicyRules.Response Implements IRuleEngineService.EndEvaluatePolicyRules
			Throw New NotImplementedException()
		End Function

		Public Function BeginTestRule(request As TestRule.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRuleEngineService.BeginTestRule
			Throw New NotImplementedException()
		End Function

		Public Function EndTestRule(e As IAsyncResult) As TestRule.Response Implements IRuleEngineService.EndTestRule
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' TestRule follows the same path as EvaluatePolicyRules: the typed request is passed
		''' straight to Execute, and reflection supplies the running method's name. The string sent
		''' is therefore "TestRule", and it stays tied to the method name rather than to the
		''' interface member.
		''' </summary>
		Public Function TestRule(request As TestRule.Request) As TestRule.Response Implements IRuleEngineService.TestRule
			Return Execute(Of TestRule.Request, TestRule.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		''' <summary>
		''' "LoadRuleVersions" here and "LoadRuleVersion" further down differ only by the trailing
		''' s. Because both names are read from the method names, the two must keep that exact
		''' spelling to stay distinct.
		''' </summary>
		Public Function LoadRuleVersions(request As LoadRuleVersions.Request) As LoadRuleVersions.Response Implements IRuleEngineService.LoadRuleVersions
			' The name sent here is "LoadRuleVersions", with the trailing s. The single-version
			' call further down sends "LoadRuleVersion", so each request type reaches its own
			' operation name.
			Return Execute(Of LoadRuleVersions.Request, LoadRuleVersions.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		Public Function BeginLoadRuleVersions(request As LoadRuleVersions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRuleEngineService.BeginLoadRuleVersions
			Throw New NotImplementedException()
		End Function

		Public Function EndLoadRuleVersions(e As IAsyncResult) As LoadRuleVersions.Response Implements IRuleEngineService.EndLoadRuleVersions
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' "LoadXamlRules" and "LoadXamlRule" are likewise separate operation names that differ by
		''' one letter. Merging or renaming either method would send a different name to Execute.
		''' </summary>
		Public Function LoadXamlRules(request As LoadXamlRules.Request) As LoadXamlRules.Response Implements IRuleEngineService.LoadXamlRules
			' Reflection yields "LoadXamlRules" here, and the typed LoadXamlRules.Request travels
			' with that name to Execute. The proxy adds nothing to the request and reads nothing
			' from the response before returning it.
			Return Execute(Of LoadXamlRules.Request, LoadXamlRules.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		Public Function BeginLoadXamlRules(request As LoadXamlRules.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRuleEngineService.BeginLoadXamlRules
			Throw New NotImplementedException()
		End Function

		Public Function EndLoadXamlRules(e As IAsyncResult) As LoadXamlRules.Response Implements IRuleEngineService.EndLoadXamlRules
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' This is the singular counterpart of LoadXamlRules. Its own method name, "LoadXamlRule",
		''' is what Execute receives, so this method must keep its exact spelling to stay distinct
		''' from the plural operation.
		''' </summary>
		Public Function LoadXamlRule(request As LoadXamlRule.Request) As LoadXamlRule.Response Implements IRuleEngineService.LoadXamlRule
			Return Execute(Of LoadXamlRule.Request, LoadXamlRule.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		Public Function BeginLoadXamlRule(request As LoadXamlRule.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRuleEngineService.BeginLoadXamlRule
			Throw New NotImplementedException()
		End Function

		Public Function EndLoadXamlRule(e As IAsyncResult) As LoadXamlRule.Response Implements IRuleEngineService.EndLoadXamlRule
			Throw New NotImplementedException()
		End Function

		Public Function SaveRuleVersionStatusCode(request As SaveRuleVersionStatusCode.Request) As SaveRuleVersionStatusCode.Response Implements IRuleEngineService.SaveRuleVersionStatusCode
			' The response comes back from Execute unchanged, with no inspection of status or
			' content in the proxy. Any check on whether the status code was saved falls to the
			' caller of SaveRuleVersionStatusCode.
			Return Execute(Of SaveRuleVersionStatusCode.Request, SaveRuleVersionStatusCode.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		Public Function BeginSaveRuleVersionStatusCode(request As SaveRuleVersionStatusCode.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRuleEngineService.BeginSaveRuleVersionStatusCode
			Throw New NotImplementedException()
		End Function

		Public Function EndSaveRuleVersionStatusCode(e As IAsyncResult) As SaveRuleVersionStatusCode.Response Implements IRuleEngineService.EndSaveRuleVersionStatusCode
			Throw New NotImplementedException()
		End Function

		Public Function BeginGetSystemData(request As GetSystemData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRuleEngineService.BeginGetSystemData
			Throw New NotImplementedException()
		End Function

		Public Function EndGetSystemData(e As IAsyncResult) As GetSystemData.Response Implements IRuleEngineService.EndGetSystemData
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' GetSystemData is declared after its Begin and End members, which has no effect. Each
		''' member is bound to the interface by its Implements clause, not by its position in the
		''' class.
		''' </summary>
		Public Function GetSystemData(request As GetSystemData.Request) As GetSystemData.Response Implements IRuleEngineService.GetSystemData
			Return Execute(Of GetSystemData.Request, GetSystemData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		Public Function BeginClearSystemData(request As ClearSystemData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRuleEngineService.BeginClearSystemData
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' ClearSystemData sits between its Begin and End members. The Implements clause ties it to
		''' IRuleEngineService.ClearSystemData whatever its name. However, the name passed to
		''' Execute comes from the method itself, so the method name and the interface member name
		''' must still agree for the right operation to be called.
		''' </summary>
		Public Function ClearSystemData(request As ClearSystemData.Request) As ClearSystemData.Response Implements IRuleEngineService.ClearSystemData
			Return Execute(Of ClearSystemData.Request, ClearSystemData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		Public Function EndClearSystemData(e As IAsyncResult) As ClearSystemData.Response Implements IRuleEngineService.EndClearSystemData
			Throw New NotImplementedException()
		End Function

		Public Function EvaluateClaimRules(request As EvaluateClaimRules.Request) As EvaluateClaimRules.Response Implements IRuleEngineService.EvaluateClaimRules
			' Reflection sends "EvaluateClaimRules" with the typed claim request. This call has
			' the same shape as EvaluatePolicyRules, and only the message types and the operation
			' name differ between the two.
			Return Execute(Of EvaluateClaimRules.Request, EvaluateClaimRules.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		Public Function BeginEvaluateClaimRules(request As EvaluateClaimRules.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRuleEngineService.BeginEvaluateClaimRules
			Throw New NotImplementedException()
		End Function

		Public Function EndEvaluateClaimRules(e As IAsyncResult) As EvaluateClaimRules.Response Implements IRuleEngineService.EndEvaluateClaimRules
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' This method passes a literal name instead of reading it by reflection. Renaming the
		''' method leaves "RuleOverrideUpdate" unchanged, so the string has to be kept in step by
		''' hand. MyBase also makes the call non-virtual: if Execute were overridden in this class
		''' or a subclass, that override would be skipped here but used by the other operations.
		''' </summary>
		Public Function RuleOverrideUpdate(request As RuleOverrideUpdate.Request) As RuleOverrideUpdate.Response Implements IRuleEngineService.RuleOverrideUpdate
			Return MyBase.Execute(Of RuleOverrideUpdate.Request, RuleOverrideUpdate.Response)(request, "RuleOverrideUpdate")
		End Function

		''' <summary>
		''' EditorBrowsableState.Never hides this member from IntelliSense in editors that honour
		''' the attribute, but it stays callable and remains bound to the interface by its
		''' Implements clause. In this class, only the Begin and End members of RuleOverrideUpdate
		''' carry the attribute.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginRuleOverrideUpdate(request As RuleOverrideUpdate.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRuleEngineService.BeginRuleOverrideUpdate
			Throw New NotImplementedException()
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndRuleOverrideUpdate(e As IAsyncResult) As RuleOverrideUpdate.Response Implements IRuleEngineService.EndRuleOverrideUpdate
			Throw New NotImplementedException()
		End Function

		Public Function TestClaimRule(request As TestClaimRule.Request) As TestClaimRule.Response Implements IRuleEngineService.TestClaimRule
			' "TestClaimRule" is read from the running method, so this operation name differs from
			' the "TestRule" sent by the policy-side test method, even though both follow the same
			' pattern.
			Return Execute(Of TestClaimRule.Request, TestClaimRule.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		Public Function BeginTestClaimRule(request As TestClaimRule.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRuleEngineService.BeginTestClaimRule
			Throw New NotImplementedException()
		End Function

		Private Function EndTestClaimRule(e As IAsyncResult) As TestClaimRule.Response Implements IRuleEngineService.EndTestClaimRule
			Throw New NotImplementedException()
		End Function

		Public Function LoadRuleVersion(request As LoadRuleVersion.Request) As LoadRuleVersion.Response Implements IRuleEngineService.LoadRuleVersion
			' This sends "LoadRuleVersion", the singular name paired with LoadRuleVersion.Request.
			' Swapping the method body with LoadRuleVersions would still compile only if the type
			' arguments were swapped too, because each method's return type is fixed by its
			' declaration.
			Return Execute(Of LoadRuleVersion.Request, LoadRuleVersion.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		Public Function BeginLoadRuleVersion(request As LoadRuleVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRuleEngineService.BeginLoadRuleVersion
			Throw New NotImplementedException()
		End Function

		Public Function EndLoadRuleVersion(e As IAsyncResult) As LoadRuleVersion.Response Implements IRuleEngineService.EndLoadRuleVersion
			Throw New NotImplementedException()
		End Function

		Public Function CallCustomPolicyRule(request As CallCustomPolicyRule.Request) As CallCustomPolicyRule.Response Implements IRuleEngineService.CallCustomPolicyRule
			' CallCustomPolicyRule, CallCustomBillingRule and CallCustomClaimRule all pass their
			' typed request to Execute with the name taken from the running method. That name is
			' the only thing telling the three apart apart from their message types.
			Return Execute(Of CallCustomPolicyRule.Request, CallCustomPolicyRule.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		Public Function BeginCallCustomPolicyRule(request As CallCustomPolicyRule.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRuleEngineService.BeginCallCustomPolicyRule
			Throw New NotImplementedException()
		End Function

		Public Function EndCallCustomPolicyRule(e As IAsyncResult) As CallCustomPolicyRule.Response Implements IRuleEngineService.EndCallCustomPolicyRule
			Throw New NotImplementedException()
		End Function

		Public Function CallCustomBillingRule(request As CallCustomBillingRule.Request) As CallCustomBillingRule.Response Implements IRuleEngineService.CallCustomBillingRule
			' Reflection yields "CallCustomBillingRule". The request goes through unchanged, and
			' the response is returned directly from Execute.
			Return Execute(Of CallCustomBillingRule.Request, CallCustomBillingRule.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		Public Function BeginCallCustomBillingRule(request As CallCustomBillingRule.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRuleEngineService.BeginCallCustomBillingRule
			Throw New NotImplementedException()
		End Function

		Public Function EndCallCustomBillingRule(e As IAsyncResult) As CallCustomBillingRule.Response Implements IRuleEngineService.EndCallCustomBillingRule
			Throw New NotImplementedException()
		End Function

		Public Function CallCustomClaimRule(request As CallCustomClaimRule.Request) As CallCustomClaimRule.Response Implements IRuleEngineService.CallCustomClaimRule
			' "CallCustomClaimRule" is the name sent here. Like the other two custom-rule calls,
			' this method does no work of its own beyond choosing the message types and supplying
			' its own name.
			Return Execute(Of CallCustomClaimRule.Request, CallCustomClaimRule.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		Public Function BeginCallCustomClaimRule(request As CallCustomClaimRule.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IRuleEngineService.BeginCallCustomClaimRule
			Throw New NotImplementedException()
		End Function

		Public Function EndCallCustomClaimRule(e As IAsyncResult) As CallCustomClaimRule.Response Implements IRuleEngineService.EndCallCustomClaimRule
			Throw New NotImplementedException()
		End Function
	End Class
End Namespace
