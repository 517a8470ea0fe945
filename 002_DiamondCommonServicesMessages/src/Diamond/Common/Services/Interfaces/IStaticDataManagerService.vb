' Declares the WCF service contract through which clients get, clear, load, save, delete and
' validate system data, settings, submit data, UI configuration and coverage, version data,
' contact management data, and interface environments and configs. Every operation appears three
' times: a synchronous method, and a Begin/End pair under the asynchronous pattern. All three
' share one Request type and one Response type from the StaticDataManager messages namespace. A
' client either calls the synchronous method, or calls Begin and later passes the IAsyncResult it
' returned to End. The interface holds no state, so any required order between clear, load and get
' calls is set by the implementation, not by this contract.
Imports Diamond.Common.Services.Messages
#Region " Imports "

Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.StaticDataManager

#End Region

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' ServiceContract exposes the interface to WCF, and DataContractFormat makes WCF serialize the
    ''' Request and Response types under data contract rules rather than XmlSerializer rules.
    ''' </summary>
    <ServiceContract()>
    <DataContractFormat()>
    Public Interface IStaticDataManagerService
        Inherits IServiceBaseWithIDisposable

#Region " WakeUp "

        ''' <summary>
        ''' WakeUp sets the shape every operation below follows: one Request object in, one Response
        ''' object out, so fields can be added to a message class without changing the signature
        ''' here.
        ''' </summary>
        <OperationContract()>
        Function WakeUp(ByVal request As WakeUp.Request) As WakeUp.Response

        ''' <summary>
        ''' AsyncPattern marks this as the start of an asynchronous call. WCF drops the Begin prefix
        ''' to name the operation, so this pair and the synchronous WakeUp describe one wire
        ''' operation with the same messages. When a service class implements both forms, WCF
        ''' dispatches incoming calls to the synchronous method. The [object] argument is caller
        ''' state carried on the returned IAsyncResult, and the brackets only escape the keyword.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginWakeUp(ByVal request As WakeUp.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        ''' <summary>
        ''' End has no OperationContract attribute because WCF takes the operation from Begin alone.
        ''' It must receive the IAsyncResult from a matching BeginWakeUp and returns the same
        ''' Response type as the synchronous call, so changing a message type means changing all
        ''' three members together.
        ''' </summary>
        Function EndWakeUp(ByVal e As System.IAsyncResult) As WakeUp.Response

#End Region

#Region " ClearSystemData "

        ''' <summary>
        ''' ClearSystemData and GetSystemData are separate operations with their own message types;
        ''' this contract imposes no order between them, so any rule about clearing before reading
        ''' lives in the implementation.
        ''' </summary>
        <OperationContract()>
        Function ClearSystemData(ByVal request As ClearSystemData.Request) As ClearSystemData.Response

        ''' <summary>
        ''' Renaming only this Begin method would break the pairing, since WCF matches Begin and End
        ''' by the shared name after the prefix and ties them to ClearSystemData.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginClearSystemData(ByVal request As ClearSystemData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndClearSystemData(ByVal e As System.IAsyncResult) As ClearSystemData.Response

#End Region

#Region " GetSystemData "

        ''' <summary>
        ''' The returned data is described only by GetSystemData.Response, so clients depend on that
        ''' message class rather than on anything declared in this interface.
        ''' </summary>
        <OperationContract()>
        Function GetSystemData(ByVal request As GetSystemData.Request) As GetSystemData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetSystemData(ByVal request As GetSystemData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetSystemData(ByVal e As System.IAsyncResult) As GetSystemData.Response

#End Region

#Region " ClearSystemSettingsData "

        ''' <summary>
        ''' The settings pair mirrors the system data pair: one operation clears and the other
        ''' returns, each with its own Request and Response, and neither is tied to the system data
        ''' pair by this contract.
        ''' </summary>
        <OperationContract()>
        Function ClearSystemSettingsData(ByVal request As ClearSystemSettingsData.Request) As ClearSystemSettingsData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginClearSystemSettingsData(ByVal request As ClearSystemSettingsData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndClearSystemSettingsData(ByVal e As System.IAsyncResult) As ClearSystemSettingsData.Response

#End Region

#Region " GetSystemSettingsData "

        <OperationContract()>
        Function GetSystemSettingsData(ByVal request As GetSystemSettingsData.Request) As GetSystemSettingsData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetSystemSettingsData(ByVal request As GetSystemSettingsData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        ''' <summary>
        ''' Errors from the completed call are reported when End is called, so client error handling
        ''' for the asynchronous form belongs around End as well as Begin.
        ''' </summary>
        Function EndGetSystemSettingsData(ByVal e As System.IAsyncResult) As GetSystemSettingsData.Response

#End Region

#Region " ClearSubmitData "


        ''' <summary>
        ''' ClearSubmitData and GetSubmitData form another clear/get pair with the same shape;
        ''' nothing here links the submit data to the system or settings data cleared above.
        ''' </summary>
        <OperationContract()>
        Function ClearSubmitData(ByVal request As ClearSubmitData.Request) As ClearSubmitData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginClearSubmitData(ByVal request As ClearSubmitData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndClearSubmitData(ByVal e As System.IAsyncResult) As ClearSubmitData.Response

#End Region

#Region " GetSubmitData "

        <OperationContract()>
        Function GetSubmitData(ByVal request As GetSubmitData.Request) As GetSubmitData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetSubmitData(ByVal request As GetSubmitData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        ''' <summary>
        ''' The End method must return GetSubmitData.Response to match the synchronous
        ''' GetSubmitData; a mismatch stops WCF from treating the pair as the same operation.
        ''' </summary>
        Function EndGetSubmitData(ByVal e As System.IAsyncResult) As GetSubmitData.Response

#End Region

#Region " ClearUIConfigData "

        ''' <summary>
        ''' The UI config pair keeps the clear/get shape. Separate calls carry no ordering between
        ''' them, so a client that needs the clear to happen first must wait for its reply, or its
        ''' End, before sending the get.
        ''' </summary>
        <OperationContract()>
        Function ClearUIConfigData(ByVal request As ClearUIConfigData.Request) As ClearUIConfigData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginClearUIConfigData(ByVal request As ClearUIConfigData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndClearUIConfigData(ByVal e As System.IAsyncResult) As ClearUIConfigData.Response

#End Region

#Region " GetUIConfigData "

        <OperationContract()>
        Function GetUIConfigData(ByVal request As GetUIConfigData.Request) As GetUIConfigData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetUIConfigData(ByVal request As GetUIConfigData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetUIConfigData(ByVal e As System.IAsyncResult) As GetUIConfigData.Response

#End Region

#Region " ClearVersionData "

        ''' <summary>
        ''' ClearVersionData and GetVersionData are the clear/get pair for version data;
        ''' GetVersionDataTable further down is a distinct operation with its own messages.
        ''' </summary>
        <OperationContract()>
        Function ClearVersionData(ByVal request As ClearVersionData.Request) As ClearVersionData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginClearVersionData(ByVal request As ClearVersionData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndClearVersionData(ByVal e As System.IAsyncResult) As ClearVersionData.Response

#End Region

#Region " GetVersionData "

        <OperationContract()>
        Function GetVersionData(ByVal request As GetVersionData.Request) As GetVersionData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetVersionData(ByVal request As GetVersionData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetVersionData(ByVal e As System.IAsyncResult) As GetVersionData.Response

#End Region

#Region " ClearUICoverageData "

        ''' <summary>
        ''' UI coverage data has its own clear/get pair, separate from the UI config pair; the
        ''' contract ties the two pairs together in no way.
        ''' </summary>
        <OperationContract()>
        Function ClearUICoverageData(ByVal request As ClearUICoverageData.Request) As ClearUICoverageData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginClearUICoverageData(ByVal request As ClearUICoverageData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndClearUICoverageData(ByVal e As System.IAsyncResult) As ClearUICoverageData.Response

#End Region

#Region " GetUICoverageData "

        <OperationContract()>
        Function GetUICoverageData(ByVal request As GetUICoverageData.Request) As GetUICoverageData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetUICoverageData(ByVal request As GetUICoverageData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetUICoverageData(ByVal e As System.IAsyncResult) As GetUICoverageData.Response

#End Region

#Region " LoadResolverConfig "

        ''' <summary>
        ''' LoadResolverConfig and ResolveXML are declared as independent operations, so whether
        ''' ResolveXML needs a prior LoadResolverConfig call is decided by the implementation, not
        ''' enforced here.
        ''' </summary>
        <OperationContract()>
        Function LoadResolverConfig(ByVal request As LoadResolverConfig.Request) As LoadResolverConfig.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadResolverConfig(ByVal request As LoadResolverConfig.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndLoadResolverConfig(ByVal e As System.IAsyncResult) As LoadResolverConfig.Response

#End Region

#Region " ResolveXML "


        ''' <summary>
        ''' As with every operation, the Begin method must take ResolveXML.Request and the End
        ''' method must return ResolveXML.Response, matching the synchronous method exactly.
        ''' </summary>
        <OperationContract()>
        Function ResolveXML(ByVal request As ResolveXML.Request) As ResolveXML.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginResolveXML(ByVal request As ResolveXML.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndResolveXML(ByVal e As System.IAsyncResult) As ResolveXML.Response

#End Region

#Region " ClearDataFromAllManagers "

        ''' <summary>
        ''' ClearDataFromAllManagers is one operation, separate from the individual clear operations
        ''' above, with its own Request and Response.
        ''' </summary>
        <OperationContract()>
        Function ClearDataFromAllManagers(ByVal request As ClearDataFromAllManagers.Request) As ClearDataFromAllManagers.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginClearDataFromAllManagers(ByVal request As ClearDataFromAllManagers.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndClearDataFromAllManagers(ByVal e As System.IAsyncResult) As ClearDataFromAllManagers.Response

#End Region

#Region " GetContactManagementData "

        ''' <summary>
        ''' Contact management declares Get before Clear, unlike the pairs above; declaration order
        ''' does not change how WCF dispatches either operation.
        ''' </summary>
        <OperationContract()>
        Function GetContactManagementData(ByVal request As GetContactManagementData.Request) As GetContactManagementData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetContactManagementData(ByVal request As GetContactManagementData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetContactManagementData(ByVal e As System.IAsyncResult) As GetContactManagementData.Response

#End Region

#Region " ClearContactManagementData "

        <OperationContract()>
        Function ClearContactManagementData(ByVal request As ClearContactManagementData.Request) As ClearContactManagementData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginClearContactManagementData(ByVal request As ClearContactManagementData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndClearContactManagementData(ByVal e As System.IAsyncResult) As ClearContactManagementData.Response

#End Region

#Region " SupportLoadClaimPersonnel "

        ''' <summary>
        ''' SupportLoadClaimPersonnel is a standalone operation with the same synchronous plus
        ''' Begin/End layout and its own message types.
        ''' </summary>
        <OperationContract()>
        Function SupportLoadClaimPersonnel(ByVal request As SupportLoadClaimPersonnel.Request) As SupportLoadClaimPersonnel.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSupportLoadClaimPersonnel(ByVal request As SupportLoadClaimPersonnel.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndSupportLoadClaimPersonnel(ByVal e As System.IAsyncResult) As SupportLoadClaimPersonnel.Response

#End Region

#Region " GetSystemDataTable "

        ''' <summary>
        ''' GetSystemDataTable, GetVersionDataTable and GetSystemDataTableNames are operations
        ''' separate from GetSystemData and GetVersionData, each with its own message types.
        ''' </summary>
        <OperationContract()>
        Function GetSystemDataTable(ByVal request As GetSystemDataTable.Request) As GetSystemDataTable.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetSystemDataTable(ByVal request As GetSystemDataTable.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetSystemDataTable(ByVal e As System.IAsyncResult) As GetSystemDataTable.Response

#End Region

#Region " GetVersionDataTable "

        <OperationContract()>
        Function GetVersionDataTable(ByVal request As GetVersionDataTable.Request) As GetVersionDataTable.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetVersionDataTable(ByVal request As GetVersionDataTable.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetVersionDataTable(ByVal e As System.IAsyncResult) As GetVersionDataTable.Response

#End Region

#Region " GetSystemDataTableNames "

        ''' <summary>
        ''' GetSystemDataTableNames has its own Request and Response, and nothing in the contract
        ''' requires calling it before GetSystemDataTable.
        ''' </summary>
        <OperationContract()>
        Function GetSystemDataTableNames(ByVal request As GetSystemDataTableNames.Request) As GetSystemDataTableNames.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetSystemDataTableNames(ByVal request As GetSystemDataTableNames.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetSystemDataTableNames(ByVal e As System.IAsyncResult) As GetSystemDataTableNames.Response

#End Region

#Region " GetSystemSettingString "

        ''' <summary>
        ''' GetSystemSettingString and GetInterfaceSettings are further single operations of the
        ''' same shape; whatever they look up is carried in their Request types.
        ''' </summary>
        <OperationContract()>
        Function GetSystemSettingString(ByVal request As GetSystemSettingString.Request) As GetSystemSettingString.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetSystemSettingString(ByVal request As GetSystemSettingString.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetSystemSettingString(ByVal e As System.IAsyncResult) As GetSystemSettingString.Response

#End Region

#Region " GetInterfaceSettings "

        <OperationContract()>
        Function GetInterfaceSettings(ByVal request As GetInterfaceSettings.Request) As GetInterfaceSettings.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetInterfaceSettings(ByVal request As GetInterfaceSettings.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetInterfaceSettings(ByVal e As System.IAsyncResult) As GetInterfaceSettings.Response

#End Region

#Region " LoadInterfaceEnvironments "

        ''' <summary>
        ''' The interface environment operations form a load, save and delete set. Each call is
        ''' independent, so a client that saves and then loads must wait for the save's reply before
        ''' sending the load to be sure the calls run in that order.
        ''' </summary>
        <OperationContract()>
        Function LoadInterfaceEnvironments(ByVal request As LoadInterfaceEnvironments.Request) As LoadInterfaceEnvironments.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadInterfaceEnvironments(ByVal request As LoadInterfaceEnvironments.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndLoadInterfaceEnvironments(ByVal e As System.IAsyncResult) As LoadInterfaceEnvironments.Response

#End Region

#Region " SaveInterfaceEnvironment "

        <OperationContract()>
        Function SaveInterfaceEnvironment(ByVal request As SaveInterfaceEnvironment.Request) As SaveInterfaceEnvironment.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveInterfaceEnvironment(ByVal request As SaveInterfaceEnvironment.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndSaveInterfaceEnvironment(ByVal e As System.IAsyncResult) As SaveInterfaceEnvironment.Response

#End Region

#Region " DeleteInterfaceEnvironment "

        ''' <summary>
        ''' Delete, like save, returns a Response rather than being one-way, so the caller waits for
        ''' the service to reply before the call completes.
        ''' </summary>
        <OperationContract()>
        Function DeleteInterfaceEnvironment(ByVal request As DeleteInterfaceEnvironment.Request) As DeleteInterfaceEnvironment.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteInterfaceEnvironment(ByVal request As DeleteInterfaceEnvironment.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndDeleteInterfaceEnvironment(ByVal e As System.IAsyncResult) As DeleteInterfaceEnvironment.Response

#End Region

#Region " LoadInterfaceConfigs "

        ''' <summary>
        ''' The interface config operations repeat the load, save and delete set for configs, with
        ''' LoadInterfaceConfigSettingsInfo as a further load operation alongside
        ''' LoadInterfaceConfigs.
        ''' </summary>
        <OperationContract()>
        Function LoadInterfaceConfigs(ByVal request As LoadInterfaceConfigs.Request) As LoadInterfaceConfigs.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadInterfaceConfigs(ByVal request As LoadInterfaceConfigs.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndLoadInterfaceConfigs(ByVal e As System.IAsyncResult) As LoadInterfaceConfigs.Response

#End Region

#Region " LoadInterfaceConfigSettingsInfo "

        <OperationContract()>
        Function LoadInterfaceConfigSettingsInfo(ByVal request As LoadInterfaceConfigSettingsInfo.Request) As LoadInterfaceConfigSettingsInfo.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadInterfaceConfigSettingsInfo(ByVal request As LoadInterfaceConfigSettingsInfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndLoadInterfaceConfigSettingsInfo(ByVal e As System.IAsyncResult) As LoadInterfaceConfigSettingsInfo.Response

#End Region

#Region " SaveInterfaceConfig "

        ''' <summary>
        ''' No operation in this contract sets IsOneWay, so save and delete are request-reply: the
        ''' synchronous form blocks, and End waits, until the reply arrives.
        ''' </summary>
        <OperationContract()>
        Function SaveInterfaceConfig(ByVal request As SaveInterfaceConfig.Request) As SaveInterfaceConfig.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveInterfaceConfig(ByVal request As SaveInterfaceConfig.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndSaveInterfaceConfig(ByVal e As System.IAsyncResult) As SaveInterfaceConfig.Response

#End Region

#Region " DeleteInterfaceConfig "

        <OperationContract()>
        Function DeleteInterfaceConfig(ByVal request As DeleteInterfaceConfig.Request) As DeleteInterfaceConfig.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteInterfaceConfig(ByVal request As DeleteInterfaceConfig.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndDeleteInterfaceConfig(ByVal e As System.IAsyncResult) As DeleteInterfaceConfig.Response

#End Region

#Region " LoadVersionConfiguration "

        ''' <summary>
        ''' The version configuration operations are load, load selected, save selected items and
        ''' validate. The contract does not enforce that sequence, so each request must carry
        ''' whatever its operation needs.
        ''' </summary>
        <OperationContract()>
        Function LoadVersionConfiguration(ByVal request As LoadVersionConfiguration.Request) As LoadVersionConfiguration.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadVersionConfiguration(ByVal request As LoadVersionConfiguration.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndLoadVersionConfiguration(ByVal e As System.IAsyncResult) As LoadVersionConfiguration.Response

#End Region

#Region " LoadSelectedVersionConfig "

        <OperationContract()>
        Function LoadSelectedVersionConfig(ByVal request As LoadSelectedVersionConfig.Request) As LoadSelectedVersionConfig.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSelectedVersionConfig(ByVal request As LoadSelectedVersionConfig.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndLoadSelectedVersionConfig(ByVal e As System.IAsyncResult) As LoadSelectedVersionConfig.Response

#End Region

#Region " SaveSelectedItemsForVersionConfig "

        <OperationContract()>
        Function SaveSelectedItemsForVersionConfig(ByVal request As SaveSelectedItemsForVersionConfig.Request) As SaveSelectedItemsForVersionConfig.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveSelectedItemsForVersionConfig(ByVal request As SaveSelectedItemsForVersionConfig.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndSaveSelectedItemsForVersionConfig(ByVal e As System.IAsyncResult) As SaveSelectedItemsForVersionConfig.Response

#End Region

#Region " ValidateVersionConfiguration "

        ''' <summary>
        ''' ValidateVersionConfiguration is its own operation; nothing in the contract links saving
        ''' through SaveSelectedItemsForVersionConfig to validation.
        ''' </summary>
        <OperationContract()>
        Function ValidateVersionConfiguration(ByVal request As ValidateVersionConfiguration.Request) As ValidateVersionConfiguration.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateVersionConfiguration(ByVal request As ValidateVersionConfiguration.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndValidateVersionConfiguration(ByVal e As System.IAsyncResult) As ValidateVersionConfiguration.Response

#End Region

    End Interface

End Namespace
