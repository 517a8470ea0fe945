' Declares the WCF service contract for the composer back end, covering modules, rule-engine data,
' web versions and controls, system versions, customer environments, users, roles, sessions, error
' logs and backups. Every operation appears three times: a blocking request-reply method, a Begin
' method flagged AsyncPattern that takes the same Request plus an AsyncCallback and a state
' object, and an unattributed End method that turns Begin's IAsyncResult into the Response. WCF
' drops the Begin prefix and maps each Begin/End pair onto the same wire operation as the
' synchronous method, so the three names and their message types must stay in step. Request and
' Response are nested types of per-operation message containers. A few operations reuse another
' operation's container, so the operation name, not the message type, selects the server action.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.DiamondComposerService

Namespace Global.Diamond.Common.Services.Interfaces
    ''' <summary>
    ''' Interface definition for service DiamondComposerService
    ''' </summary>
    <ServiceContract()>
    <DataContractFormat()>
    Public Interface IDiamondComposerService
        Inherits IServiceBaseWithIDisposable

#Region "DiamondComposerService"

#Region "ComponentUndoCheckout"

        ''' <summary>
        ''' Request-reply operation whose wire action is derived from this method name. Renaming it
        ''' breaks clients built against the current contract even when the message types are
        ''' unchanged.
        ''' </summary>
        <OperationContract()>
        Function ComponentUndoCheckout(ByVal request As ComponentUndoCheckout.Request) As ComponentUndoCheckout.Response

        ''' <summary>
        ''' Async half of ComponentUndoCheckout. WCF strips the Begin prefix and treats this as the
        ''' same operation as the synchronous method, so its Request type must match exactly, and a
        ''' mismatch makes WCF reject the contract when it loads it. The callback fires on
        ''' completion, and the [object] argument comes back as AsyncState on the returned
        ''' IAsyncResult. The brackets are needed because Object is a Visual Basic keyword.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginComponentUndoCheckout(ByVal request As ComponentUndoCheckout.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' Has no OperationContract attribute because WCF finds it by pairing with
        ''' BeginComponentUndoCheckout. It must receive the IAsyncResult that Begin returned and be
        ''' called once, and it is where the Response, or any fault raised by the call, surfaces.
        ''' </summary>
        Function EndComponentUndoCheckout(ByVal e As IAsyncResult) As ComponentUndoCheckout.Response

#End Region

#Region "DeleteModule"

        ''' <summary>
        ''' Same three-method shape as the rest of the contract. A client may use either the
        ''' blocking call or the Begin/End pair, and both exchange the same DeleteModule messages on
        ''' the wire.
        ''' </summary>
        <OperationContract()>
        Function DeleteModule(ByVal request As DeleteModule.Request) As DeleteModule.Response

        ''' <summary>
        ''' Begin returns an IAsyncResult straight away, and the call is not finished until
        ''' EndDeleteModule completes. Code that depends on the outcome has to wait for End, not for
        ''' Begin.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteModule(ByVal request As DeleteModule.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' The IAsyncResult passed here must be the one produced by BeginDeleteModule; one from
        ''' another operation's Begin cannot be completed by this End.
        ''' </summary>
        Function EndDeleteModule(ByVal e As IAsyncResult) As DeleteModule.Response

#End Region

#Region "LoadModule"

        ''' <summary>
        ''' A synchronous caller blocks on this call until the reply arrives or the binding's
        ''' timeout elapses. Callers that must stay responsive use the Begin/End pair below instead.
        ''' </summary>
        <OperationContract()>
        Function LoadModule(ByVal request As LoadModule.Request) As LoadModule.Response

        ''' <summary>
        ''' The AsyncCallback may run on a thread other than the one that called Begin. A callback
        ''' that touches UI state has to marshal back to that thread before using the
        ''' LoadModule.Response.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadModule(ByVal request As LoadModule.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' Calling End before the operation has completed blocks until it does, so calling it
        ''' straight after Begin behaves like the synchronous LoadModule.
        ''' </summary>
        Function EndLoadModule(ByVal e As IAsyncResult) As LoadModule.Response

#End Region

#Region "LoadAllModulesByCustomer"

        ''' <summary>
        ''' Its criteria travel inside LoadAllModulesByCustomer.Request rather than as separate
        ''' parameters. New criteria can therefore be added to that message type without changing
        ''' this signature or the wire action.
        ''' </summary>
        <OperationContract()>
        Function LoadAllModulesByCustomer(ByVal request As LoadAllModulesByCustomer.Request) As LoadAllModulesByCustomer.Response

        ''' <summary>
        ''' Passing Nothing as the callback is allowed by the Begin/End pattern. The caller then
        ''' waits on the returned IAsyncResult and still has to call End to obtain the response.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllModulesByCustomer(ByVal request As LoadAllModulesByCustomer.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadAllModulesByCustomer(ByVal e As IAsyncResult) As LoadAllModulesByCustomer.Response

#End Region

#Region "LoadAllRatingVersions"

        ''' <summary>
        ''' Has its own Request/Response pair. Changing either type changes the data contract that
        ''' both the service and every deployed client were built against, so both sides must be
        ''' updated together.
        ''' </summary>
        <OperationContract()>
        Function LoadAllRatingVersions(ByVal request As LoadAllRatingVersions.Request) As LoadAllRatingVersions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllRatingVersions(ByVal request As LoadAllRatingVersions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadAllRatingVersions(ByVal e As IAsyncResult) As LoadAllRatingVersions.Response

#End Region

#Region "LoadModuleVersionsWithoutChildren"

        ''' <summary>
        ''' A separate operation from LoadModuleVersion with its own message container. At contract
        ''' level the two share nothing, so a change to one message type leaves the other operation
        ''' untouched.
        ''' </summary>
        <OperationContract()>
        Function LoadModuleVersionsWithoutChildren(ByVal request As LoadModuleVersionsWithoutChildren.Request) As LoadModuleVersionsWithoutChildren.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadModuleVersionsWithoutChildren(ByVal request As LoadModuleVersionsWithoutChildren.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadModuleVersionsWithoutChildren(ByVal e As IAsyncResult) As LoadModuleVersionsWithoutChildren.Response

#End Region

#Region "LoadModuleVersion"

        <OperationContract()>
        Function LoadModuleVersion(ByVal request As LoadModuleVersion.Request) As LoadModuleVersion.Response

        ''' <summary>
        ''' As with every Begin method here, this takes the synchronous operation's parameters
        ''' followed by the callback and the state object. Inserting a parameter anywhere else stops
        ''' WCF from pairing it with LoadModuleVersion.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadModuleVersion(ByVal request As LoadModuleVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadModuleVersion(ByVal e As IAsyncResult) As LoadModuleVersion.Response

#End Region

#Region "LoadCustomerStaticData"

        ''' <summary>
        ''' With DataContractFormat on the contract, LoadCustomerStaticData.Request and Response are
        ''' written by the DataContractSerializer, so whatever they carry must be serializable by
        ''' it.
        ''' </summary>
        <OperationContract()>
        Function LoadCustomerStaticData(ByVal request As LoadCustomerStaticData.Request) As LoadCustomerStaticData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCustomerStaticData(ByVal request As LoadCustomerStaticData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadCustomerStaticData(ByVal e As IAsyncResult) As LoadCustomerStaticData.Response

#End Region

#Region "LoadProductTypeVersions"

        ''' <summary>
        ''' Distinct from LoadOpenProductTypeVersions further down, which has its own message
        ''' container and its own wire action; one cannot be called with the other's request.
        ''' </summary>
        <OperationContract()>
        Function LoadProductTypeVersions(ByVal request As LoadProductTypeVersions.Request) As LoadProductTypeVersions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadProductTypeVersions(ByVal request As LoadProductTypeVersions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadProductTypeVersions(ByVal e As IAsyncResult) As LoadProductTypeVersions.Response

#End Region

#Region "RuleEngineClearSystemData"

        ''' <summary>
        ''' First of the operations whose names start with RuleEngine. Like the rest of the contract
        ''' they are independent request-reply calls, and the contract imposes no order between
        ''' them, so any required sequence has to be kept by the caller.
        ''' </summary>
        <OperationContract()>
        Function RuleEngineClearSystemData(ByVal request As RuleEngineClearSystemData.Request) As RuleEngineClearSystemData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineClearSystemData(ByVal request As RuleEngineClearSystemData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineClearSystemData(ByVal e As IAsyncResult) As RuleEngineClearSystemData.Response

#End Region

#Region "RuleEngineLoadSystemData"

        ''' <summary>
        ''' No IsOneWay is set, so the caller always gets a RuleEngineLoadSystemData.Response or a
        ''' fault back, and a failure on the service reaches the client as an exception.
        ''' </summary>
        <OperationContract()>
        Function RuleEngineLoadSystemData(ByVal request As RuleEngineLoadSystemData.Request) As RuleEngineLoadSystemData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineLoadSystemData(ByVal request As RuleEngineLoadSystemData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineLoadSystemData(ByVal e As IAsyncResult) As RuleEngineLoadSystemData.Response

#End Region

#Region "RuleEngineGetStaticDataValues"

        ''' <summary>
        ''' The wire action follows this exact spelling, with Get rather than Load after the
        ''' RuleEngine prefix. Client proxies generated from the contract must use the same name.
        ''' </summary>
        <OperationContract()>
        Function RuleEngineGetStaticDataValues(ByVal request As RuleEngineGetStaticDataValues.Request) As RuleEngineGetStaticDataValues.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineGetStaticDataValues(ByVal request As RuleEngineGetStaticDataValues.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineGetStaticDataValues(ByVal e As IAsyncResult) As RuleEngineGetStaticDataValues.Response

#End Region

#Region "RuleEngineLoadGroupConditionList"

        ''' <summary>
        ''' Each RuleEngineLoad...Conditions operation from here through
        ''' RuleEngineLoadUserGroupConditions has its own message container. They cannot share a
        ''' request instance even where their criteria look alike.
        ''' </summary>
        <OperationContract()>
        Function RuleEngineLoadGroupConditionList(ByVal request As RuleEngineLoadGroupConditionList.Request) As RuleEngineLoadGroupConditionList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineLoadGroupConditionList(ByVal request As RuleEngineLoadGroupConditionList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineLoadGroupConditionList(ByVal e As IAsyncResult) As RuleEngineLoadGroupConditionList.Response

#End Region

#Region "RuleEngineLoadPolicyStatusConditions"

        <OperationContract()>
        Function RuleEngineLoadPolicyStatusConditions(ByVal request As RuleEngineLoadPolicyStatusConditions.Request) As RuleEngineLoadPolicyStatusConditions.Response

        ''' <summary>
        ''' A client can start several condition loads at once through their Begin methods. Each
        ''' IAsyncResult belongs to its own call, so it must be completed by the End method of the
        ''' same operation.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineLoadPolicyStatusConditions(ByVal request As RuleEngineLoadPolicyStatusConditions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineLoadPolicyStatusConditions(ByVal e As IAsyncResult) As RuleEngineLoadPolicyStatusConditions.Response

#End Region

#Region "RuleEngineLoadPolicyTypeConditions"

        ''' <summary>
        ''' Same shape as the neighbouring condition loads; its messages come only from the
        ''' RuleEngineLoadPolicyTypeConditions container.
        ''' </summary>
        <OperationContract()>
        Function RuleEngineLoadPolicyTypeConditions(ByVal request As RuleEngineLoadPolicyTypeConditions.Request) As RuleEngineLoadPolicyTypeConditions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineLoadPolicyTypeConditions(ByVal request As RuleEngineLoadPolicyTypeConditions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineLoadPolicyTypeConditions(ByVal e As IAsyncResult) As RuleEngineLoadPolicyTypeConditions.Response

#End Region

#Region "RuleEngineLoadQuoteTypeConditions"

        <OperationContract()>
        Function RuleEngineLoadQuoteTypeConditions(ByVal request As RuleEngineLoadQuoteTypeConditions.Request) As RuleEngineLoadQuoteTypeConditions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineLoadQuoteTypeConditions(ByVal request As RuleEngineLoadQuoteTypeConditions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineLoadQuoteTypeConditions(ByVal e As IAsyncResult) As RuleEngineLoadQuoteTypeConditions.Response

#End Region

#Region "RuleEngineLoadUserCategoryConditions"

        <OperationContract()>
        Function RuleEngineLoadUserCategoryConditions(ByVal request As RuleEngineLoadUserCategoryConditions.Request) As RuleEngineLoadUserCategoryConditions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineLoadUserCategoryConditions(ByVal request As RuleEngineLoadUserCategoryConditions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineLoadUserCategoryConditions(ByVal e As IAsyncResult) As RuleEngineLoadUserCategoryConditions.Response

#End Region

#Region "RuleEngineLoadUserConditions"

        ''' <summary>
        ''' Distinct from RuleEngineLoadUserCategoryConditions and
        ''' RuleEngineLoadUserGroupConditions; each has its own wire action and message container,
        ''' and none of them is an overload of another.
        ''' </summary>
        <OperationContract()>
        Function RuleEngineLoadUserConditions(ByVal request As RuleEngineLoadUserConditions.Request) As RuleEngineLoadUserConditions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineLoadUserConditions(ByVal request As RuleEngineLoadUserConditions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineLoadUserConditions(ByVal e As IAsyncResult) As RuleEngineLoadUserConditions.Response

#End Region

#Region "RuleEngineLoadAgencyConditions"

        <OperationContract()>
        Function RuleEngineLoadAgencyConditions(ByVal request As RuleEngineLoadAgencyConditions.Request) As RuleEngineLoadAgencyConditions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineLoadAgencyConditions(ByVal request As RuleEngineLoadAgencyConditions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineLoadAgencyConditions(ByVal e As IAsyncResult) As RuleEngineLoadAgencyConditions.Response

#End Region

#Region "RuleEngineLoadProducerConditions"

        <OperationContract()>
        Function RuleEngineLoadProducerConditions(ByVal request As RuleEngineLoadProducerConditions.Request) As RuleEngineLoadProducerConditions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineLoadProducerConditions(ByVal request As RuleEngineLoadProducerConditions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineLoadProducerConditions(ByVal e As IAsyncResult) As RuleEngineLoadProducerConditions.Response

#End Region

#Region "RuleEngineLoadUserGroupConditions"

        <OperationContract()>
        Function RuleEngineLoadUserGroupConditions(ByVal request As RuleEngineLoadUserGroupConditions.Request) As RuleEngineLoadUserGroupConditions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineLoadUserGroupConditions(ByVal request As RuleEngineLoadUserGroupConditions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineLoadUserGroupConditions(ByVal e As IAsyncResult) As RuleEngineLoadUserGroupConditions.Response

#End Region

#Region "RuleEngineLoadWorkflowQueues"

        ''' <summary>
        ''' Request-reply like the condition loads above, with its own RuleEngineLoadWorkflowQueues
        ''' messages.
        ''' </summary>
        <OperationContract()>
        Function RuleEngineLoadWorkflowQueues(ByVal request As RuleEngineLoadWorkflowQueues.Request) As RuleEngineLoadWorkflowQueues.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineLoadWorkflowQueues(ByVal request As RuleEngineLoadWorkflowQueues.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineLoadWorkflowQueues(ByVal e As IAsyncResult) As RuleEngineLoadWorkflowQueues.Response

#End Region

#Region "RuleEngineLoadXamlRule"

        ''' <summary>
        ''' Loading and saving use different message containers, RuleEngineLoadXamlRule here and
        ''' RuleEngineSaveXamlRule below. Data read here has to be moved into a save request rather
        ''' than sent back as it is.
        ''' </summary>
        <OperationContract()>
        Function RuleEngineLoadXamlRule(ByVal request As RuleEngineLoadXamlRule.Request) As RuleEngineLoadXamlRule.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineLoadXamlRule(ByVal request As RuleEngineLoadXamlRule.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineLoadXamlRule(ByVal e As IAsyncResult) As RuleEngineLoadXamlRule.Response

#End Region

#Region "RuleEngineLoadAllRuleVersions"

        ''' <summary>
        ''' Returns its result through RuleEngineLoadAllRuleVersions.Response. Whatever narrows the
        ''' set has to travel in the Request, since the signature has no other input.
        ''' </summary>
        <OperationContract()>
        Function RuleEngineLoadAllRuleVersions(ByVal request As RuleEngineLoadAllRuleVersions.Request) As RuleEngineLoadAllRuleVersions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineLoadAllRuleVersions(ByVal request As RuleEngineLoadAllRuleVersions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineLoadAllRuleVersions(ByVal e As IAsyncResult) As RuleEngineLoadAllRuleVersions.Response

#End Region

#Region "RuleEngineLoadRuleBase"

        <OperationContract()>
        Function RuleEngineLoadRuleBase(ByVal request As RuleEngineLoadRuleBase.Request) As RuleEngineLoadRuleBase.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineLoadRuleBase(ByVal request As RuleEngineLoadRuleBase.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineLoadRuleBase(ByVal e As IAsyncResult) As RuleEngineLoadRuleBase.Response

#End Region

#Region "RuleEngineLoadRulesForCompare"

        ''' <summary>
        ''' Has its own message container, separate from RuleEngineLoadXamlRule and
        ''' RuleEngineLoadAllRuleVersions, so loading rules for comparison does not go through
        ''' either of those operations.
        ''' </summary>
        <OperationContract()>
        Function RuleEngineLoadRulesForCompare(ByVal request As RuleEngineLoadRulesForCompare.Request) As RuleEngineLoadRulesForCompare.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineLoadRulesForCompare(ByVal request As RuleEngineLoadRulesForCompare.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineLoadRulesForCompare(ByVal e As IAsyncResult) As RuleEngineLoadRulesForCompare.Response

#End Region

#Region "RuleEngineSaveCustomerDataModelFieldVersions"

        ''' <summary>
        ''' Save operations use the same request-reply shape as loads. A failure on the service
        ''' comes back as an exception from this call, or from its End method, rather than being
        ''' lost.
        ''' </summary>
        <OperationContract()>
        Function RuleEngineSaveCustomerDataModelFieldVersions(ByVal request As RuleEngineSaveCustomerDataModelFieldVersions.Request) As RuleEngineSaveCustomerDataModelFieldVersions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineSaveCustomerDataModelFieldVersions(ByVal request As RuleEngineSaveCustomerDataModelFieldVersions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineSaveCustomerDataModelFieldVersions(ByVal e As IAsyncResult) As RuleEngineSaveCustomerDataModelFieldVersions.Response

#End Region

#Region "RuleEngineLoadEntitySchemas"

        <OperationContract()>
        Function RuleEngineLoadEntitySchemas(ByVal request As RuleEngineLoadEntitySchemas.Request) As RuleEngineLoadEntitySchemas.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineLoadEntitySchemas(ByVal request As RuleEngineLoadEntitySchemas.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineLoadEntitySchemas(ByVal e As IAsyncResult) As RuleEngineLoadEntitySchemas.Response

#End Region

#Region "RuleEngineSaveXamlRule"

        ''' <summary>
        ''' The Begin and End methods below must keep RuleEngineSaveXamlRule.Request and Response
        ''' exactly, or WCF can no longer fold them into this operation.
        ''' </summary>
        <OperationContract()>
        Function RuleEngineSaveXamlRule(ByVal request As RuleEngineSaveXamlRule.Request) As RuleEngineSaveXamlRule.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginRuleEngineSaveXamlRule(ByVal request As RuleEngineSaveXamlRule.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRuleEngineSaveXamlRule(ByVal e As IAsyncResult) As RuleEngineSaveXamlRule.Response

#End Region

#Region "LoadCustomers"

        ''' <summary>
        ''' Takes a LoadCustomers.Request even when a caller has nothing to filter on. The
        ''' single-message signature is kept for every operation in the contract.
        ''' </summary>
        <OperationContract()>
        Function LoadCustomers(ByVal request As LoadCustomers.Request) As LoadCustomers.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCustomers(ByVal request As LoadCustomers.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadCustomers(ByVal e As IAsyncResult) As LoadCustomers.Response

#End Region

#Region "LoadAllVersionsByKey"

        ''' <summary>
        ''' LoadAllVersionsByKey and LoadAllWebVersionsByKey have separate message containers and
        ''' separate wire actions, even though their names differ by one word.
        ''' </summary>
        <OperationContract()>
        Function LoadAllVersionsByKey(ByVal request As LoadAllVersionsByKey.Request) As LoadAllVersionsByKey.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllVersionsByKey(ByVal request As LoadAllVersionsByKey.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadAllVersionsByKey(ByVal e As IAsyncResult) As LoadAllVersionsByKey.Response

#End Region

#Region "LoadAllWebVersionsByKey"

        <OperationContract()>
        Function LoadAllWebVersionsByKey(ByVal request As LoadAllWebVersionsByKey.Request) As LoadAllWebVersionsByKey.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAllWebVersionsByKey(ByVal request As LoadAllWebVersionsByKey.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadAllWebVersionsByKey(ByVal e As IAsyncResult) As LoadAllWebVersionsByKey.Response

#End Region

#Region "LoadWebVersion"

        ''' <summary>
        ''' Pairs by name with UpdateWebVersion below, but the two use different message containers.
        ''' A loaded LoadWebVersion.Response cannot be passed back to the update as it is.
        ''' </summary>
        <OperationContract()>
        Function LoadWebVersion(ByVal request As LoadWebVersion.Request) As LoadWebVersion.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadWebVersion(ByVal request As LoadWebVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadWebVersion(ByVal e As IAsyncResult) As LoadWebVersion.Response

#End Region

#Region "LoadWebWorkflows"

        ''' <summary>
        ''' The region says LoadWebWorkflows, but the wire action comes from this method name,
        ''' LoadWebWorkflow. Region labels have no effect on the contract.
        ''' </summary>
        <OperationContract()>
        Function LoadWebWorkflow(ByVal request As LoadWebWorkflow.Request) As LoadWebWorkflow.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadWebWorkflow(ByVal request As LoadWebWorkflow.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadWebWorkflow(ByVal e As IAsyncResult) As LoadWebWorkflow.Response

#End Region

#Region "LoadWebTab"

        ''' <summary>
        ''' A single-message request-reply call. Its Begin/End pair below must keep the LoadWebTab
        ''' types so that WCF maps all three to the same action.
        ''' </summary>
        <OperationContract()>
        Function LoadWebTab(ByVal request As LoadWebTab.Request) As LoadWebTab.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadWebTab(ByVal request As LoadWebTab.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadWebTab(ByVal e As IAsyncResult) As LoadWebTab.Response

#End Region

#Region "UpdateWebVersion"

        <OperationContract()>
        Function UpdateWebVersion(ByVal request As UpdateWebVersion.Request) As UpdateWebVersion.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateWebVersion(ByVal request As UpdateWebVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndUpdateWebVersion(ByVal e As IAsyncResult) As UpdateWebVersion.Response

#End Region

#Region "UpdateModuleWebVersions"

        ''' <summary>
        ''' Distinct from UpdateWebVersion, with its own UpdateModuleWebVersions messages. Callers
        ''' choose between them by the operation they invoke.
        ''' </summary>
        <OperationContract()>
        Function UpdateModuleWebVersions(ByVal request As UpdateModuleWebVersions.Request) As UpdateModuleWebVersions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateModuleWebVersions(ByVal request As UpdateModuleWebVersions.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndUpdateModuleWebVersions(ByVal e As IAsyncResult) As UpdateModuleWebVersions.Response

#End Region

#Region "SaveNewCustomerCompanyStateLOB"

        ''' <summary>
        ''' Carries everything it saves inside SaveNewCustomerCompanyStateLOB.Request. Adding a
        ''' field means changing that message type, not this signature.
        ''' </summary>
        <OperationContract()>
        Function SaveNewCustomerCompanyStateLOB(ByVal request As SaveNewCustomerCompanyStateLOB.Request) As SaveNewCustomerCompanyStateLOB.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveNewCustomerCompanyStateLOB(ByVal request As SaveNewCustomerCompanyStateLOB.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSaveNewCustomerCompanyStateLOB(ByVal e As IAsyncResult) As SaveNewCustomerCompanyStateLOB.Response

#End Region

#Region "LoadCoverageLayout"

        ''' <summary>
        ''' Uses its own LoadCoverageLayout container, and the Begin/End pair below mirrors it
        ''' exactly.
        ''' </summary>
        <OperationContract()>
        Function LoadCoverageLayout(ByVal request As LoadCoverageLayout.Request) As LoadCoverageLayout.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCoverageLayout(ByVal request As LoadCoverageLayout.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadCoverageLayout(ByVal e As IAsyncResult) As LoadCoverageLayout.Response

#End Region

#Region "LoadSystemVersion"

        ''' <summary>
        ''' The region is named LoadSystemVersion, but the operation and its wire action are
        ''' SystemLoadSystemVersion. Clients must call it by the method name.
        ''' </summary>
        <OperationContract()>
        Function SystemLoadSystemVersion(ByVal request As SystemLoadSystemVersion.Request) As SystemLoadSystemVersion.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSystemLoadSystemVersion(ByVal request As SystemLoadSystemVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSystemLoadSystemVersion(ByVal e As IAsyncResult) As SystemLoadSystemVersion.Response

#End Region

#Region "SaveSystemVersion"

        ''' <summary>
        ''' From here on, parameters omit ByVal. Visual Basic passes parameters by value by default,
        ''' so the contract is unchanged.
        ''' </summary>
        <OperationContract()>
        Function SystemSaveSystemVersion(request As SystemSaveSystemVersion.Request) As SystemSaveSystemVersion.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSystemSaveSystemVersion(request As SystemSaveSystemVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndSystemSaveSystemVersion(e As IAsyncResult) As SystemSaveSystemVersion.Response

#End Region

#Region "SaveNewSystemVersion"

        ''' <summary>
        ''' Takes and returns the same SystemSaveSystemVersion message types as the operation above.
        ''' Only the wire action derived from this name tells the service which of the two to run.
        ''' </summary>
        <OperationContract()>
        Function SystemSaveNewSystemVersion(request As SystemSaveSystemVersion.Request) As SystemSaveSystemVersion.Response

        ''' <summary>
        ''' Because the message types are shared, a Begin/End pair mixed up between
        ''' SystemSaveSystemVersion and SystemSaveNewSystemVersion would still compile. The method
        ''' called decides the action.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSystemSaveNewSystemVersion(request As SystemSaveSystemVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndSystemSaveNewSystemVersion(e As IAsyncResult) As SystemSaveSystemVersion.Response

#End Region

#Region "SystemLoadSystemVersionBySite"

        ''' <summary>
        ''' Has its own SystemLoadSystemVersionBySite messages, apart from SystemLoadSystemVersion.
        ''' The site-based lookup is a separate operation, not a variant of that one.
        ''' </summary>
        <OperationContract()>
        Function SystemLoadSystemVersionBySite(request As SystemLoadSystemVersionBySite.Request) As SystemLoadSystemVersionBySite.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSystemLoadSystemVersionBySite(request As SystemLoadSystemVersionBySite.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndSystemLoadSystemVersionBySite(e As IAsyncResult) As SystemLoadSystemVersionBySite.Response

#End Region

#Region "Environments"

        ''' <summary>
        ''' First of two operations sharing the GetEnvironmentsForCustomer container. Which lookup
        ''' the service performs depends on which of the two is called.
        ''' </summary>
        <OperationContract()>
        Function GetEnvironmentsForCustomer(request As GetEnvironmentsForCustomer.Request) As GetEnvironmentsForCustomer.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetEnvironmentsForCustomer(request As GetEnvironmentsForCustomer.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndGetEnvironmentsForCustomer(e As IAsyncResult) As GetEnvironmentsForCustomer.Response

        ''' <summary>
        ''' Reuses GetEnvironmentsForCustomer.Request and Response rather than a container of its
        ''' own. Whatever this operation needs beyond the other must already fit in that shared
        ''' request.
        ''' </summary>
        <OperationContract()>
        Function GetEnvironmentsForCustomerByProductTypeVersionID(request As GetEnvironmentsForCustomer.Request) As GetEnvironmentsForCustomer.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetEnvironmentsForCustomerByProductTypeVersionID(request As GetEnvironmentsForCustomer.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndGetEnvironmentsForCustomerByProductTypeVersionID(e As IAsyncResult) As GetEnvironmentsForCustomer.Response

#End Region

#Region "SaveEnvironment"

        ''' <summary>
        ''' Uses its own SaveCustomerEnvironment messages, separate from both the environment
        ''' lookups and DeleteCustomerEnvironment below.
        ''' </summary>
        <OperationContract()>
        Function SaveCustomerEnvironment(request As SaveCustomerEnvironment.Request) As SaveCustomerEnvironment.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveCustomerEnvironment(request As SaveCustomerEnvironment.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndSaveCustomerEnvironment(e As IAsyncResult) As SaveCustomerEnvironment.Response

#End Region

#Region "DeleteEnvironment"

        ''' <summary>
        ''' Has its own DeleteCustomerEnvironment container, so the delete request is built
        ''' independently of any save request.
        ''' </summary>
        <OperationContract()>
        Function DeleteCustomerEnvironment(request As DeleteCustomerEnvironment.Request) As DeleteCustomerEnvironment.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteCustomerEnvironment(request As DeleteCustomerEnvironment.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndDeleteCustomerEnvironment(e As IAsyncResult) As DeleteCustomerEnvironment.Response

#End Region

#Region "LoadComposerUsers"

        ''' <summary>
        ''' Shares its LoadComposerUsers messages with LoadUsersOnly further down. Each operation
        ''' still has its own wire action.
        ''' </summary>
        <OperationContract()>
        Function LoadComposerUsers(request As LoadComposerUsers.Request) As LoadComposerUsers.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadComposerUsers(request As LoadComposerUsers.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndLoadComposerUsers(e As IAsyncResult) As LoadComposerUsers.Response

#End Region

#Region "SaveAuthorityToUser"

        ''' <summary>
        ''' Request-reply with its own SaveAuthorityToUser messages; the outcome is known only after
        ''' the response or a fault returns.
        ''' </summary>
        <OperationContract()>
        Function SaveAuthorityToUser(request As SaveAuthorityToUser.Request) As SaveAuthorityToUser.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAuthorityToUser(request As SaveAuthorityToUser.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndSaveAuthorityToUser(e As IAsyncResult) As SaveAuthorityToUser.Response

#End Region

#Region "ActivateOrDeleteDeployment"

        ''' <summary>
        ''' A single operation and message pair. Any choice between the two outcomes its name lists
        ''' has to travel inside ActivateOrDeleteDeployment.Request, because the signature has no
        ''' other parameter.
        ''' </summary>
        <OperationContract()>
        Function ActivateOrDeleteDeployment(request As ActivateOrDeleteDeployment.Request) As ActivateOrDeleteDeployment.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginActivateOrDeleteDeployment(request As ActivateOrDeleteDeployment.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndActivateOrDeleteDeployment(e As IAsyncResult) As ActivateOrDeleteDeployment.Response

#End Region

#Region "LoadDeploymentChanges"

        ''' <summary>
        ''' Uses its own LoadDeploymentChanges messages and has no dependency at contract level on
        ''' ActivateOrDeleteDeployment.
        ''' </summary>
        <OperationContract()>
        Function LoadDeploymentChanges(request As LoadDeploymentChanges.Request) As LoadDeploymentChanges.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadDeploymentChanges(request As LoadDeploymentChanges.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndLoadDeploymentChanges(e As IAsyncResult) As LoadDeploymentChanges.Response

#End Region

#Region "SaveComposerUser"

        ''' <summary>
        ''' Saves through SaveComposerUser.Request. Deleting and reactivating users go through the
        ''' separate DeleteComposerUser container below, not through this one.
        ''' </summary>
        <OperationContract()>
        Function SaveComposerUser(request As SaveComposerUser.Request) As SaveComposerUser.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveComposerUser(request As SaveComposerUser.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndSaveComposerUser(e As IAsyncResult) As SaveComposerUser.Response

#End Region

#Region "SaveCustomerUserAccess"

        ''' <summary>
        ''' Its own SaveCustomerUserAccess messages, distinct from SaveAuthorityToUser and
        ''' SaveComposerUser.
        ''' </summary>
        <OperationContract()>
        Function SaveCustomerUserAccess(request As SaveCustomerUserAccess.Request) As SaveCustomerUserAccess.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveCustomerUserAccess(request As SaveCustomerUserAccess.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndSaveCustomerUserAccess(e As IAsyncResult) As SaveCustomerUserAccess.Response

#End Region

#Region "ChangePassword"

        ''' <summary>
        ''' A request-reply call like the rest. The caller learns the outcome only from
        ''' ChangePassword.Response or a fault.
        ''' </summary>
        <OperationContract()>
        Function ChangePassword(request As ChangePassword.Request) As ChangePassword.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginChangePassword(request As ChangePassword.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndChangePassword(e As IAsyncResult) As ChangePassword.Response

#End Region

#Region "DeleteComposerUser"

        ''' <summary>
        ''' Shares its DeleteComposerUser messages with ReactivateComposerUser below. The wire
        ''' action, not the request, tells the service which of the two to do.
        ''' </summary>
        <OperationContract()>
        Function DeleteComposerUser(request As DeleteComposerUser.Request) As DeleteComposerUser.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteComposerUser(request As DeleteComposerUser.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndDeleteComposerUser(e As IAsyncResult) As DeleteComposerUser.Response

        ''' <summary>
        ''' Reuses DeleteComposerUser.Request and Response. A request built for a delete can be sent
        ''' here unchanged, and the result is decided by calling this operation instead.
        ''' </summary>
        <OperationContract()>
        Function ReactivateComposerUser(request As DeleteComposerUser.Request) As DeleteComposerUser.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginReactivateComposerUser(request As DeleteComposerUser.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndReactivateComposerUser(e As IAsyncResult) As DeleteComposerUser.Response

#End Region


#Region "SaveModuleComposerAuthorityGroup"

        ''' <summary>
        ''' Saves through SaveModuleComposerAuthorityGroup messages, while
        ''' SaveMultipleModuleComposerAuthorityGroups below has its own container for several at
        ''' once.
        ''' </summary>
        <OperationContract()>
        Function SaveModuleComposerAuthorityGroup(request As SaveModuleComposerAuthorityGroup.Request) As SaveModuleComposerAuthorityGroup.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveModuleComposerAuthorityGroup(request As SaveModuleComposerAuthorityGroup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndSaveModuleComposerAuthorityGroup(e As IAsyncResult) As SaveModuleComposerAuthorityGroup.Response

#End Region

#Region "LoadModuleComposerAuthorityGroups"

        ''' <summary>
        ''' Loads through its own LoadModuleComposerAuthorityGroups container, separate from both
        ''' save operations.
        ''' </summary>
        <OperationContract()>
        Function LoadModuleComposerAuthorityGroups(request As LoadModuleComposerAuthorityGroups.Request) As LoadModuleComposerAuthorityGroups.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadModuleComposerAuthorityGroups(request As LoadModuleComposerAuthorityGroups.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndLoadModuleComposerAuthorityGroups(e As IAsyncResult) As LoadModuleComposerAuthorityGroups.Response

#End Region

#Region "SaveMultipleModuleComposerAuthorityGroups"

        ''' <summary>
        ''' A separate operation from the single save above, with a different message container, so
        ''' a single-group request cannot be sent here.
        ''' </summary>
        <OperationContract()>
        Function SaveMultipleModuleComposerAuthorityGroups(request As SaveMultipleModuleComposerAuthorityGroups.Request) As SaveMultipleModuleComposerAuthorityGroups.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveMultipleModuleComposerAuthorityGroups(request As SaveMultipleModuleComposerAuthorityGroups.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndSaveMultipleModuleComposerAuthorityGroups(e As IAsyncResult) As SaveMultipleModuleComposerAuthorityGroups.Response

#End Region

#Region "LoadComposerRoles"

        ''' <summary>
        ''' Loads through LoadComposerRoles messages. Saving and deleting roles share a different
        ''' container, SaveComposerRole.
        ''' </summary>
        <OperationContract()>
        Function LoadComposerRoles(request As LoadComposerRoles.Request) As LoadComposerRoles.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadComposerRoles(request As LoadComposerRoles.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndLoadComposerRoles(e As IAsyncResult) As LoadComposerRoles.Response

#End Region

#Region "SaveComposerRole"

        ''' <summary>
        ''' First of two operations on the SaveComposerRole container. DeleteComposerRole below
        ''' takes the same request type.
        ''' </summary>
        <OperationContract()>
        Function SaveComposerRole(request As SaveComposerRole.Request) As SaveComposerRole.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveComposerRole(request As SaveComposerRole.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndSaveComposerRole(e As IAsyncResult) As SaveComposerRole.Response

        ''' <summary>
        ''' Reuses SaveComposerRole.Request and Response. The same request type travels for a save
        ''' or a delete, and only the operation called separates them.
        ''' </summary>
        <OperationContract()>
        Function DeleteComposerRole(request As SaveComposerRole.Request) As SaveComposerRole.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteComposerRole(request As SaveComposerRole.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndDeleteComposerRole(e As IAsyncResult) As SaveComposerRole.Response

#End Region

#Region "LoadUsersOnly"

        ''' <summary>
        ''' Reuses LoadComposerUsers.Request and Response from LoadComposerUsers. What is left out
        ''' of the reply compared with that operation is decided by the service, not by the message
        ''' type.
        ''' </summary>
        <OperationContract()>
        Function LoadUsersOnly(request As LoadComposerUsers.Request) As LoadComposerUsers.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadUsersOnly(request As LoadComposerUsers.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndLoadUsersOnly(e As IAsyncResult) As LoadComposerUsers.Response

#End Region

#Region "IsSuperUser"

        ''' <summary>
        ''' IsSuperUser and IsRalrolorUser have their own message types and names, and each is a
        ''' separate request-reply operation.
        ''' </summary>
        <OperationContract()>
        Function IsSuperUser(request As IsSuperUser.Request) As IsSuperUser.Response

        ''' <summary>
        ''' Async form of IsSuperUser. It keeps IsSuperUser.Request in the same position so WCF
        ''' pairs it with the synchronous operation.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginIsSuperUser(request As IsSuperUser.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        ''' <summary>
        ''' Completes the IsSuperUser call. It must receive the IAsyncResult from BeginIsSuperUser,
        ''' not one from BeginIsRalrolorUser, even though both answer a similar question.
        ''' </summary>
        Function EndIsSuperUser(e As IAsyncResult) As IsSuperUser.Response

#End Region

#Region "IsRalrolorUser"

        ''' <summary>
        ''' Follows the same three-method pattern as IsSuperUser, with its own IsRalrolorUser
        ''' message container.
        ''' </summary>
        <OperationContract()>
        Function IsRalrolorUser(request As IsRalrolorUser.Request) As IsRalrolorUser.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginIsRalrolorUser(request As IsRalrolorUser.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndIsRalrolorUser(e As IAsyncResult) As IsRalrolorUser.Response

#End Region

#Region "LoadCustomerWebControlsForConfiguration"

        ''' <summary>
        ''' Uses its own LoadCustomerWebControlsForConfiguration messages, apart from
        ''' LoadWebControls and LoadWebControl below.
        ''' </summary>
        <OperationContract()>
        Function LoadCustomerWebControlsForConfiguration(request As LoadCustomerWebControlsForConfiguration.Request) As LoadCustomerWebControlsForConfiguration.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCustomerWebControlsForConfiguration(request As LoadCustomerWebControlsForConfiguration.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndLoadCustomerWebControlsForConfiguration(e As IAsyncResult) As LoadCustomerWebControlsForConfiguration.Response

#End Region

#Region "LoadOpenProductTypeVersions"

        ''' <summary>
        ''' Distinct from LoadProductTypeVersions further up; each has its own container and wire
        ''' action.
        ''' </summary>
        <OperationContract()>
        Function LoadOpenProductTypeVersions(request As LoadOpenProductTypeVersions.Request) As LoadOpenProductTypeVersions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadOpenProductTypeVersions(request As LoadOpenProductTypeVersions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndLoadOpenProductTypeVersions(e As IAsyncResult) As LoadOpenProductTypeVersions.Response

#End Region

#Region "LoadSystemVersionByProductTypeVersion"

        ''' <summary>
        ''' Has its own LoadSystemVersionByProductTypeVersion messages rather than reusing
        ''' SystemLoadSystemVersion's.
        ''' </summary>
        <OperationContract()>
        Function LoadSystemVersionByProductTypeVersion(request As LoadSystemVersionByProductTypeVersion.Request) As LoadSystemVersionByProductTypeVersion.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSystemVersionByProductTypeVersion(request As LoadSystemVersionByProductTypeVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndLoadSystemVersionByProductTypeVersion(e As IAsyncResult) As LoadSystemVersionByProductTypeVersion.Response

#End Region

#Region "LoadWebControls"
        ''' <summary>
        ''' Used to display the web controls in the web control tab page.
        ''' </summary>
        <OperationContract()>
        Function LoadWebControls(request As LoadWebControls.Request) As LoadWebControls.Response

        ''' <summary>
        ''' The Begin/End pair below must keep the LoadWebControls types so that it maps to the same
        ''' wire action as the synchronous call.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadWebControls(request As LoadWebControls.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndLoadWebControls(e As IAsyncResult) As LoadWebControls.Response

#End Region

#Region "SplitWebVersions"
        ''' <summary>
        ''' This is a maintenance method to split web versions when a separate web version 
        ''' must be given to either a group or user so that they can edit the web version.
        ''' </summary>
        <OperationContract()>
        Function SplitWebVersions(request As SplitWebVersions.Request) As SplitWebVersions.Response

        ''' <summary>
        ''' Runs as request-reply like the other operations. A caller that needs to know whether the
        ''' split succeeded reads SplitWebVersions.Response or catches the fault.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSplitWebVersions(request As SplitWebVersions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndSplitWebVersions(e As IAsyncResult) As SplitWebVersions.Response

#End Region

#Region "LoadWebControl"

        ''' <summary>
        ''' Loads a web control including the captions and html.
        ''' </summary>
        <OperationContract()>
        Function LoadWebControl(request As LoadWebControl.Request) As LoadWebControl.Response

        ''' <summary>
        ''' LoadWebControl, in the singular, is a separate operation from LoadWebControls, with its
        ''' own container. The two names differ by one letter, so proxies must be generated against
        ''' the exact spelling.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadWebControl(request As LoadWebControl.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndLoadWebControl(e As IAsyncResult) As LoadWebControl.Response

#End Region

#Region "LoadAffectedTabs"
        ''' <summary>
        ''' Loads the tabs that are affected by a web control captions upload.
        ''' </summary>
        <OperationContract()>
        Function LoadAffectedTabs(request As LoadAffectedTabs.Request) As LoadAffectedTabs.Response

        ''' <summary>
        ''' The async form takes LoadAffectedTabs.Request followed by the callback and state, the
        ''' same order as every other Begin method in the contract.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAffectedTabs(request As LoadAffectedTabs.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndLoadAffectedTabs(e As IAsyncResult) As LoadAffectedTabs.Response

#End Region

#Region "LoadSessions"

        ''' <summary>
        ''' Uses LoadSessions messages. ClearSessions below has its own container, so the two calls
        ''' share no request type.
        ''' </summary>
        <OperationContract()>
        Function LoadSessions(request As LoadSessions.Request) As LoadSessions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSessions(request As LoadSessions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndLoadSessions(e As IAsyncResult) As LoadSessions.Response

#End Region

#Region "ClearSessions"

        ''' <summary>
        ''' Request-reply with ClearSessions messages. The contract places no ordering requirement
        ''' on LoadSessions before it.
        ''' </summary>
        <OperationContract()>
        Function ClearSessions(request As ClearSessions.Request) As ClearSessions.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginClearSessions(request As ClearSessions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndClearSessions(e As IAsyncResult) As ClearSessions.Response

#End Region

#Region "LoadErrorLogNew"

        ''' <summary>
        ''' The region is named LoadErrorLogNew, but the operation and its wire action are
        ''' LoadErrorLog, taken from the method name.
        ''' </summary>
        <OperationContract()>
        Function LoadErrorLog(request As LoadErrorLog.Request) As LoadErrorLog.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadErrorLog(request As LoadErrorLog.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndLoadErrorLog(e As IAsyncResult) As LoadErrorLog.Response

#End Region

#Region "ClearErrorLogNew"

        ''' <summary>
        ''' The same applies here: the region says ClearErrorLogNew, and the wire action is
        ''' ClearErrorLog.
        ''' </summary>
        <OperationContract()>
        Function ClearErrorLog(request As ClearErrorLog.Request) As ClearErrorLog.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginClearErrorLog(request As ClearErrorLog.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndClearErrorLog(e As IAsyncResult) As ClearErrorLog.Response

#End Region

#Region "LoadBackupHistory"

        ''' <summary>
        ''' Uses its own LoadBackupHistory messages, separate from the BackupDatabase container
        ''' below.
        ''' </summary>
        <OperationContract()>
        Function LoadBackupHistory(request As LoadBackupHistory.Request) As LoadBackupHistory.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBackupHistory(request As LoadBackupHistory.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        Function EndLoadBackupHistory(e As IAsyncResult) As LoadBackupHistory.Response

#End Region

#Region "BackupDatabase"

        ''' <summary>
        ''' The client's operation timeout applies to the blocking call and to the Begin/End pair
        ''' alike. Switching to the async form changes only whether the caller's thread waits, not
        ''' how long the service has to reply.
        ''' </summary>
        <OperationContract()>
        Function BackupDatabase(request As BackupDatabase.Request) As BackupDatabase.Response

        ''' <summary>
        ''' Returns once the request is on its way. The backup's result is known only when
        ''' EndBackupDatabase returns.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginBackupDatabase(request As BackupDatabase.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        ''' <summary>
        ''' The last End method in the contract. As with the others, any fault from the service is
        ''' raised here when the IAsyncResult is completed.
        ''' </summary>
        Function EndBackupDatabase(e As IAsyncResult) As BackupDatabase.Response

#End Region

#End Region

    End Interface

End Namespace
