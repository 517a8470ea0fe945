' Carries out the reinsurance, report and security-group operations of the administration service
' contract by handing each typed request to the Execute routine inherited from ProxyBase. Every
' synchronous member passes two things: the request object, and the name of the running method
' read through reflection. That method name therefore doubles as the operation name Execute
' receives. The generic arguments repeat the message's request and response types, matching the
' member's own parameter and return type. The Begin and End members implement the interface's
' asynchronous pairs, but each one raises NotImplementedException when called and is hidden from
' editor completion lists.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.AdministrationService

Namespace Global.Diamond.Common.Services.Proxies
	Partial Public Class AdministrationServiceProxy
		Inherits ProxyBase
		Implements Diamond.Common.Services.Interfaces.IAdministrationService

#Region "Reinsurer Management"

		''' <summary>
		''' The EditorBrowsable Never attribute only hides this member from completion lists in
		''' consuming projects. It stays public and reachable through IAdministrationService, and
		''' any call raises NotImplementedException instead of finishing an asynchronous load.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadReinsuranceCoverages(e As IAsyncResult) As LoadReinsuranceCoverages.Response Implements IAdministrationService.EndLoadReinsuranceCoverages
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' GetCurrentMethod.Name evaluates to "Reinsurance" here, so Execute receives the request
		''' together with that string. The name is read at run time from the method itself, so
		''' renaming this method changes the operation name sent even though the Implements clause
		''' keeps the interface binding unchanged.
		''' </summary>
		Public Function Reinsurance(request As Reinsurance.Request) As Reinsurance.Response Implements IAdministrationService.Reinsurance
			Return Execute(Of Reinsurance.Request, Reinsurance.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		''' <summary>
		''' Raises NotImplementedException for every input, including a null request or callback.
		''' The callback is never invoked and no IAsyncResult is returned, so the synchronous
		''' Reinsurance member is the only path in this class that reaches Execute for this
		''' operation.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginReinsurance(request As Reinsurance.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginReinsurance
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' The matching Begin member never yields an IAsyncResult, so no value passed here can come
		''' from it. The argument is not examined and the exception is raised at once.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndReinsurance(e As IAsyncResult) As Reinsurance.Response Implements IAdministrationService.EndReinsurance
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' Same dispatch shape as Reinsurance: the request is forwarded untouched. Whatever Execute
		''' returns or throws flows straight back to the caller, because this method has no handling
		''' of its own.
		''' </summary>
		Public Function DeleteReinsurance(request As DeleteReinsurance.Request) As DeleteReinsurance.Response Implements IAdministrationService.DeleteReinsurance
			Return Execute(Of DeleteReinsurance.Request, DeleteReinsurance.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		''' <summary>
		''' Like every Begin member in this class, the callback and state object are accepted only
		''' to match the interface signature and are never used before the exception is raised.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginDeleteReinsurance(request As DeleteReinsurance.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteReinsurance
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndDeleteReinsurance(e As IAsyncResult) As DeleteReinsurance.Response Implements IAdministrationService.EndDeleteReinsurance
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' The two type arguments mirror this method's parameter and return types. When changing
		''' the message pair for an operation, the signature, the Implements clause and both type
		''' arguments have to change together to stay consistent.
		''' </summary>
		Public Function SaveReinsurerCompanyBroker(request As SaveReinsurerCompanyBroker.Request) As SaveReinsurerCompanyBroker.Response Implements IAdministrationService.SaveReinsurerCompanyBroker
			Return Execute(Of SaveReinsurerCompanyBroker.Request, SaveReinsurerCompanyBroker.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginSaveReinsurerCompanyBroker(request As SaveReinsurerCompanyBroker.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveReinsurerCompanyBroker
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndSaveReinsurerCompanyBroker(e As IAsyncResult) As SaveReinsurerCompanyBroker.Response Implements IAdministrationService.EndSaveReinsurerCompanyBroker
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' Execute receives the name "LoadReinsurerCompanyBroker". This method keeps no state and
		''' caches nothing, so every call goes through Execute again, even for a request identical
		''' to an earlier one.
		''' </summary>
		Public Function LoadReinsurerCompanyBroker(request As LoadReinsurerCompanyBroker.Request) As LoadReinsurerCompanyBroker.Response Implements IAdministrationService.LoadReinsurerCompanyBroker
			Return Execute(Of LoadReinsurerCompanyBroker.Request, LoadReinsurerCompanyBroker.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadReinsurerCompanyBroker(request As LoadReinsurerCompanyBroker.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadReinsurerCompanyBroker
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadReinsurerCompanyBroker(e As IAsyncResult) As LoadReinsurerCompanyBroker.Response Implements IAdministrationService.EndLoadReinsurerCompanyBroker
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' Worked example of the name rule: the method is DeleteReinsuranceCompanyBroker while its
		''' message types are DeleteReinsurerCompanyBroker. GetCurrentMethod.Name yields the
		''' method's own name, so Execute receives "DeleteReinsuranceCompanyBroker" and not the
		''' message class name. Anything keyed on that string must use the method spelling.
		''' </summary>
		Public Function DeleteReinsuranceCompanyBroker(request As DeleteReinsurerCompanyBroker.Request) As DeleteReinsurerCompanyBroker.Response Implements IAdministrationService.DeleteReinsuranceCompanyBroker
			Return Execute(Of DeleteReinsurerCompanyBroker.Request, DeleteReinsurerCompanyBroker.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		''' <summary>
		''' This Begin member and its End counterpart also use the DeleteReinsurerCompanyBroker
		''' message types, matching the synchronous member, and both raise NotImplementedException.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginDeleteReinsuranceCompanyBroker(request As DeleteReinsurerCompanyBroker.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteReinsuranceCompanyBroker
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndDeleteReinsuranceCompanyBroker(e As IAsyncResult) As DeleteReinsurerCompanyBroker.Response Implements IAdministrationService.EndDeleteReinsuranceCompanyBroker
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' The name passed is "LoadReinsurerCompanyBrokerNames", distinct from the List variant
		''' below. The two loads reach Execute with different type arguments and different name
		''' strings, even though both concern reinsurer company brokers.
		''' </summary>
		Public Function LoadReinsurerCompanyBrokerNames(request As LoadReinsurerCompanyBrokerNames.Request) As LoadReinsurerCompanyBrokerNames.Response Implements IAdministrationService.LoadReinsurerCompanyBrokerNames
			Return Execute(Of LoadReinsurerCompanyBrokerNames.Request, LoadReinsurerCompanyBrokerNames.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadReinsurerCompanyBrokerNames(request As LoadReinsurerCompanyBrokerNames.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadReinsurerCompanyBrokerNames
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadReinsurerCompanyBrokerNames(e As IAsyncResult) As LoadReinsurerCompanyBrokerNames.Response Implements IAdministrationService.EndLoadReinsurerCompanyBrokerNames
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' List counterpart of the Names load. It has its own message pair and its own method name
		''' string, so the two calls differ in everything handed to Execute.
		''' </summary>
		Public Function LoadReinsurerCompanyBrokerList(request As LoadReinsurerCompanyBrokerList.Request) As LoadReinsurerCompanyBrokerList.Response Implements IAdministrationService.LoadReinsurerCompanyBrokerList
			Return Execute(Of LoadReinsurerCompanyBrokerList.Request, LoadReinsurerCompanyBrokerList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadReinsurerCompanyBrokerList(request As LoadReinsurerCompanyBrokerList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadReinsurerCompanyBrokerList
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadReinsurerCompanyBrokerList(e As IAsyncResult) As LoadReinsurerCompanyBrokerList.Response Implements IAdministrationService.EndLoadReinsurerCompanyBrokerList
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' The reinsurance policy members below follow the same Save, Load, Delete, Names and List
		''' pattern as the broker members above. Each passes its request to Execute without checking
		''' it, so a null request reaches Execute unchanged.
		''' </summary>
		Public Function SaveReinsurancePolicy(request As SaveReinsurancePolicy.Request) As SaveReinsurancePolicy.Response Implements IAdministrationService.SaveReinsurancePolicy
			Return Execute(Of SaveReinsurancePolicy.Request, SaveReinsurancePolicy.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginSaveReinsurancePolicy(request As SaveReinsurancePolicy.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveReinsurancePolicy
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndSaveReinsurancePolicy(e As IAsyncResult) As SaveReinsurancePolicy.Response Implements IAdministrationService.EndSaveReinsurancePolicy
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' Sends "LoadReinsurancePolicy" with the request. The response object returned to the
		''' caller is whatever Execute produced; this method neither inspects it nor replaces a null
		''' result.
		''' </summary>
		Public Function LoadReinsurancePolicy(request As LoadReinsurancePolicy.Request) As LoadReinsurancePolicy.Response Implements IAdministrationService.LoadReinsurancePolicy
			Return Execute(Of LoadReinsurancePolicy.Request, LoadReinsurancePolicy.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadReinsurancePolicy(request As LoadReinsurancePolicy.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadReinsurancePolicy
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadReinsurancePolicy(e As IAsyncResult) As LoadReinsurancePolicy.Response Implements IAdministrationService.EndLoadReinsurancePolicy
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' The name string "DeleteReinsurancePolicy" matches the message type name here, unlike the
		''' broker delete above, where the method and message names differ.
		''' </summary>
		Public Function DeleteReinsurancePolicy(request As DeleteReinsurancePolicy.Request) As DeleteReinsurancePolicy.Response Implements IAdministrationService.DeleteReinsurancePolicy
			Return Execute(Of DeleteReinsurancePolicy.Request, DeleteReinsurancePolicy.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginDeleteReinsurancePolicy(request As DeleteReinsurancePolicy.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteReinsurancePolicy
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndDeleteReinsurancePolicy(e As IAsyncResult) As DeleteReinsurancePolicy.Response Implements IAdministrationService.EndDeleteReinsurancePolicy
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' Execute receives "LoadReinsurancePolicyNames". The shape of the names result is defined
		''' entirely by the LoadReinsurancePolicyNames.Response type, since this method adds nothing
		''' to it.
		''' </summary>
		Public Function LoadReinsurancePolicyNames(request As LoadReinsurancePolicyNames.Request) As LoadReinsurancePolicyNames.Response Implements IAdministrationService.LoadReinsurancePolicyNames
			Return Execute(Of LoadReinsurancePolicyNames.Request, LoadReinsurancePolicyNames.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadReinsurancePolicyNames(request As LoadReinsurancePolicyNames.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadReinsurancePolicyNames
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadReinsurancePolicyNames(e As IAsyncResult) As LoadReinsurancePolicyNames.Response Implements IAdministrationService.EndLoadReinsurancePolicyNames
			' The empty parentheses after NotImplementedException make no difference in Visual
			' Basic; this throws the same exception as the other End members.
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Last reinsurance member that does real work; it passes "LoadReinsurancePolicyList" and
		''' its request straight to Execute.
		''' </summary>
		Public Function LoadReinsurancePolicyList(request As LoadReinsurancePolicyList.Request) As LoadReinsurancePolicyList.Response Implements IAdministrationService.LoadReinsurancePolicyList
			Return Execute(Of LoadReinsurancePolicyList.Request, LoadReinsurancePolicyList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadReinsurancePolicyList(request As LoadReinsurancePolicyList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadReinsurancePolicyList
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadReinsurancePolicyList(e As IAsyncResult) As LoadReinsurancePolicyList.Response Implements IAdministrationService.EndLoadReinsurancePolicyList
			Throw New NotImplementedException
		End Function

#End Region

#Region "Report Management"

		''' <summary>
		''' The report members use the same dispatch. The strings "LoadReport", "SaveReport",
		''' "DeleteReport" and "LoadReportList" reach Execute, one per method, each taken from the
		''' method's own name.
		''' </summary>
		Public Function LoadReport(request As LoadReport.Request) As LoadReport.Response Implements IAdministrationService.LoadReport
			Return Execute(Of LoadReport.Request, LoadReport.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadReport(request As LoadReport.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadReport
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadReport(e As IAsyncResult) As LoadReport.Response Implements IAdministrationService.EndLoadReport
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' Save goes through the same path as Load: there is no separate write channel in this
		''' class. Only the message types and the name string tell Execute that this is a save.
		''' </summary>
		Public Function SaveReport(request As SaveReport.Request) As SaveReport.Response Implements IAdministrationService.SaveReport
			Return Execute(Of SaveReport.Request, SaveReport.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginSaveReport(request As SaveReport.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveReport
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndSaveReport(e As IAsyncResult) As SaveReport.Response Implements IAdministrationService.EndSaveReport
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' Sends "DeleteReport". Any failure raised inside Execute propagates to the caller
		''' unchanged, because nothing in this method catches it.
		''' </summary>
		Public Function DeleteReport(request As DeleteReport.Request) As DeleteReport.Response Implements IAdministrationService.DeleteReport
			Return Execute(Of DeleteReport.Request, DeleteReport.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginDeleteReport(request As DeleteReport.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteReport
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndDeleteReport(e As IAsyncResult) As DeleteReport.Response Implements IAdministrationService.EndDeleteReport
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' The list load takes its own LoadReportList request rather than a LoadReport request, so
		''' the single-report and list operations cannot share a request object at compile time.
		''' </summary>
		Public Function LoadReportList(request As LoadReportList.Request) As LoadReportList.Response Implements IAdministrationService.LoadReportList
			Return Execute(Of LoadReportList.Request, LoadReportList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadReportList(request As LoadReportList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadReportList
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadReportList(e As IAsyncResult) As LoadReportList.Response Implements IAdministrationService.EndLoadReportList
			Throw New NotImplementedException
		End Function

#End Region

#Region "Security Group Management"

		''' <summary>
		''' In the security group members, each Add operation below has a Load...InSecurityGroup
		''' counterpart for the same kind of member: authority templates, companies, user categories
		''' and users. The Add member sends "AddAuthorityTemplatesToSecurityGroup" to Execute.
		''' </summary>
		Public Function AddAuthorityTemplatesToSecurityGroup(request As AddAuthorityTemplatesToSecurityGroup.Request) As AddAuthorityTemplatesToSecurityGroup.Response Implements IAdministrationService.AddAuthorityTemplatesToSecurityGroup
			Return Execute(Of AddAuthorityTemplatesToSecurityGroup.Request, AddAuthorityTemplatesToSecurityGroup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginAddAuthorityTemplatesToSecurityGroup(request As AddAuthorityTemplatesToSecurityGroup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginAddAuthorityTemplatesToSecurityGroup
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndAddAuthorityTemplatesToSecurityGroup(e As IAsyncResult) As AddAuthorityTemplatesToSecurityGroup.Response Implements IAdministrationService.EndAddAuthorityTemplatesToSecurityGroup
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' Sends "AddCompaniesToSecurityGroup". Its response is read back through
		''' LoadCompaniesInSecurityGroup further down, which takes a separate request type.
		''' </summary>
		Public Function AddCompaniesToSecurityGroup(request As AddCompaniesToSecurityGroup.Request) As AddCompaniesToSecurityGroup.Response Implements IAdministrationService.AddCompaniesToSecurityGroup
			Return Execute(Of AddCompaniesToSecurityGroup.Request, AddCompaniesToSecurityGroup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginAddCompaniesToSecurityGroup(request As AddCompaniesToSecurityGroup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginAddCompaniesToSecurityGroup
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndAddCompaniesToSecurityGroup(e As IAsyncResult) As AddCompaniesToSecurityGroup.Response Implements IAdministrationService.EndAddCompaniesToSecurityGroup
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' The name sent is exactly "AddUserCategorysToSecurityGroup", spelling included, because
		''' it comes from the method name at run time. Correcting the spelling of the method would
		''' change the string Execute receives.
		''' </summary>
		Public Function AddUserCategorysToSecurityGroup(request As AddUserCategorysToSecurityGroup.Request) As AddUserCategorysToSecurityGroup.Response Implements IAdministrationService.AddUserCategorysToSecurityGroup
			Return Execute(Of AddUserCategorysToSecurityGroup.Request, AddUserCategorysToSecurityGroup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginAddUserCategorysToSecurityGroup(request As AddUserCategorysToSecurityGroup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginAddUserCategorysToSecurityGroup
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndAddUserCategorysToSecurityGroup(e As IAsyncResult) As AddUserCategorysToSecurityGroup.Response Implements IAdministrationService.EndAddUserCategorysToSecurityGroup
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' Sends "AddUsersToSecurityGroup". Unlike the other three Add operations, this one has no
		''' Load...InSecurityGroup member in this class.
		''' </summary>
		Public Function AddUsersToSecurityGroup(request As AddUsersToSecurityGroup.Request) As AddUsersToSecurityGroup.Response Implements IAdministrationService.AddUsersToSecurityGroup
			Return Execute(Of AddUsersToSecurityGroup.Request, AddUsersToSecurityGroup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginAddUsersToSecurityGroup(request As AddUsersToSecurityGroup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginAddUsersToSecurityGroup
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndAddUsersToSecurityGroup(e As IAsyncResult) As AddUsersToSecurityGroup.Response Implements IAdministrationService.EndAddUsersToSecurityGroup
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' DeleteSecurityGroup is the only security-group member here that does not name a kind of
		''' group member. It forwards its request under the name "DeleteSecurityGroup".
		''' </summary>
		Public Function DeleteSecurityGroup(request As DeleteSecurityGroup.Request) As DeleteSecurityGroup.Response Implements IAdministrationService.DeleteSecurityGroup
			Return Execute(Of DeleteSecurityGroup.Request, DeleteSecurityGroup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginDeleteSecurityGroup(request As DeleteSecurityGroup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteSecurityGroup
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndDeleteSecurityGroup(e As IAsyncResult) As DeleteSecurityGroup.Response Implements IAdministrationService.EndDeleteSecurityGroup
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' Load counterpart of AddAuthorityTemplatesToSecurityGroup. The string passed is
		''' "LoadAuthorityTemplatesInSecurityGroup", with "In" rather than "To", so the add and load
		''' operations never share a name.
		''' </summary>
		Public Function LoadAuthorityTemplatesInSecurityGroup(request As LoadAuthorityTemplatesInSecurityGroup.Request) As LoadAuthorityTemplatesInSecurityGroup.Response Implements IAdministrationService.LoadAuthorityTemplatesInSecurityGroup
			Return Execute(Of LoadAuthorityTemplatesInSecurityGroup.Request, LoadAuthorityTemplatesInSecurityGroup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadAuthorityTemplatesInSecurityGroup(request As LoadAuthorityTemplatesInSecurityGroup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadAuthorityTemplatesInSecurityGroup
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadAuthorityTemplatesInSecurityGroup(e As IAsyncResult) As LoadAuthorityTemplatesInSecurityGroup.Response Implements IAdministrationService.EndLoadAuthorityTemplatesInSecurityGroup
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' Sends "LoadCompaniesInSecurityGroup" with its request. As with every synchronous member
		''' here, the call blocks until Execute returns, because no asynchronous path is available.
		''' </summary>
		Public Function LoadCompaniesInSecurityGroup(request As LoadCompaniesInSecurityGroup.Request) As LoadCompaniesInSecurityGroup.Response Implements IAdministrationService.LoadCompaniesInSecurityGroup
			Return Execute(Of LoadCompaniesInSecurityGroup.Request, LoadCompaniesInSecurityGroup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadCompaniesInSecurityGroup(request As LoadCompaniesInSecurityGroup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadCompaniesInSecurityGroup
			Throw New NotImplementedException
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadCompaniesInSecurityGroup(e As IAsyncResult) As LoadCompaniesInSecurityGroup.Response Implements IAdministrationService.EndLoadCompaniesInSecurityGroup
			Throw New NotImplementedException
		End Function

		''' <summary>
		''' Sends "LoadUserCategorysInSecurityGroup", keeping the same spelling as the matching Add
		''' member.
		''' </summary>
		Public Function LoadUserCategorysInSecurityGroup(request As LoadUserCategorysInSecurityGroup.Request) As LoadUserCategorysInSecurityGroup.Response Implements IAdministrationService.LoadUserCategorysInSecurityGroup
			Return Execute(Of LoadUserCategorysInSecurityGroup.Request, LoadUserCategorysInSecurityGroup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		''' <summary>
		''' Raises NotImplementedException regardless of the request, callback or state passed in,
		''' the same as every other Begin member in this class.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadUserCategorysInSecurityGroup(request As LoadUserCategorysInSecurityGroup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadUserCategorysInSecurityGroup
			Throw New NotImplementedException
		End Function

#End Region

	End Class
End Namespace
