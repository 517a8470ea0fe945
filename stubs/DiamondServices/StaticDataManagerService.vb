' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): the claim personnel look-up that 003's resolver makes through
' StaticDataResolverSupport.
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.StaticDataManager
Imports Diamond.Common.StaticDataManager.Resolver.Objects.NonStaticSupport

''' <summary>
''' Answers only the synchronous claim personnel look-up, and builds the record from the requested
''' id alone rather than loading any data. An id below 1 puts a not-found error into the response's
''' validation and leaves the personnel record unset. Any other id gets a display name and a sort
''' name whose number is zero-padded to six digits, so id 42 gives "Adjuster 42" and "Adjuster
''' 000042". Every other contract member throws NotImplementedException, including the Begin/End
''' pair of this same look-up, so only the direct synchronous call works. Dispose does nothing.
''' </summary>
Public Class StaticDataManagerService
    Implements IStaticDataManagerService

    ''' <summary>The personnel record of the id asked for; ids below 1 are not found.</summary>
    Public Function SupportLoadClaimPersonnel(ByVal request As SupportLoadClaimPersonnel.Request) As SupportLoadClaimPersonnel.Response Implements IStaticDataManagerService.SupportLoadClaimPersonnel
        Dim response As New SupportLoadClaimPersonnel.Response
        Dim id As Integer = request.RequestData.ClaimPersonnelId
        If id < 1 Then
            response.DiamondValidation.AddError("Claim personnel " & id & " was not found.")
        Else
            response.ResponseData.ClaimPersonnel = New ClaimPersonnel With {.ClaimPersonnelId = id, .DisplayName = "Adjuster " & id, .SortName = "Adjuster " & id.ToString("D6")}
        End If
        Return response
    End Function

    ' The contract's other members: this stand-in does not answer them.
    Private Function WakeUp(ByVal request As WakeUp.Request) As WakeUp.Response Implements IStaticDataManagerService.WakeUp
        Throw New NotImplementedException()
    End Function
    Private Function BeginWakeUp(ByVal request As WakeUp.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginWakeUp
        Throw New NotImplementedException()
    End Function
    Private Function EndWakeUp(ByVal e As System.IAsyncResult) As WakeUp.Response Implements IStaticDataManagerService.EndWakeUp
        Throw New NotImplementedException()
    End Function
    Private Function ClearSystemData(ByVal request As ClearSystemData.Request) As ClearSystemData.Response Implements IStaticDataManagerService.ClearSystemData
        Throw New NotImplementedException()
    End Function
    Private Function BeginClearSystemData(ByVal request As ClearSystemData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginClearSystemData
        Throw New NotImplementedException()
    End Function
    Private Function EndClearSystemData(ByVal e As System.IAsyncResult) As ClearSystemData.Response Implements IStaticDataManagerService.EndClearSystemData
        Throw New NotImplementedException()
    End Function
    Private Function GetSystemData(ByVal request As GetSystemData.Request) As GetSystemData.Response Implements IStaticDataManagerService.GetSystemData
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetSystemData(ByVal request As GetSystemData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginGetSystemData
        Throw New NotImplementedException()
    End Function
    Private Function EndGetSystemData(ByVal e As System.IAsyncResult) As GetSystemData.Response Implements IStaticDataManagerService.EndGetSystemData
        Throw New NotImplementedException()
    End Function
    Private Function ClearSystemSettingsData(ByVal request As ClearSystemSettingsData.Request) As ClearSystemSettingsData.Response Implements IStaticDataManagerService.ClearSystemSettingsData
        Throw New NotImplementedException()
    End Function
    Private Function BeginClearSystemSettingsData(ByVal request As ClearSystemSettingsData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginClearSystemSettingsData
        Throw New NotImplementedException()
    End Function
    Private Function EndClearSystemSettingsData(ByVal e As System.IAsyncResult) As ClearSystemSettingsData.Response Implements IStaticDataManagerService.EndClearSystemSettingsData
        Throw New NotImplementedException()
    End Function
    Private Function GetSystemSettingsData(ByVal request As GetSystemSettingsData.Request) As GetSystemSettingsData.Response Implements IStaticDataManagerService.GetSystemSettingsData
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetSystemSettingsData(ByVal request As GetSystemSettingsData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginGetSystemSettingsData
        Throw New NotImplementedException()
    End Function
    Private Function EndGetSystemSettingsData(ByVal e As System.IAsyncResult) As GetSystemSettingsData.Response Implements IStaticDataManagerService.EndGetSystemSettingsData
        Throw New NotImplementedException()
    End Function
    Private Function ClearSubmitData(ByVal request As ClearSubmitData.Request) As ClearSubmitData.Response Implements IStaticDataManagerService.ClearSubmitData
        Throw New NotImplementedException()
    End Function
    Private Function BeginClearSubmitData(ByVal request As ClearSubmitData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginClearSubmitData
        Throw New NotImplementedException()
    End Function
    Private Function EndClearSubmitData(ByVal e As System.IAsyncResult) As ClearSubmitData.Response Implements IStaticDataManagerService.EndClearSubmitData
        Throw New NotImplementedException()
    End Function
    Private Function GetSubmitData(ByVal request As GetSubmitData.Request) As GetSubmitData.Response Implements IStaticDataManagerService.GetSubmitData
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetSubmitData(ByVal request As GetSubmitData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginGetSubmitData
        Throw New NotImplementedException()
    End Function
    Private Function EndGetSubmitData(ByVal e As System.IAsyncResult) As GetSubmitData.Response Implements IStaticDataManagerService.EndGetSubmitData
        Throw New NotImplementedException()
    End Function
    Private Function ClearUIConfigData(ByVal request As ClearUIConfigData.Request) As ClearUIConfigData.Response Implements IStaticDataManagerService.ClearUIConfigData
        Throw New NotImplementedException()
    End Function
    Private Function BeginClearUIConfigData(ByVal request As ClearUIConfigData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginClearUIConfigData
        Throw New NotImplementedException()
    End Function
    Private Function EndClearUIConfigData(ByVal e As System.IAsyncResult) As ClearUIConfigData.Response Implements IStaticDataManagerService.EndClearUIConfigData
        Throw New NotImplementedException()
    End Function
    Private Function GetUIConfigData(ByVal request As GetUIConfigData.Request) As GetUIConfigData.Response Implements IStaticDataManagerService.GetUIConfigData
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetUIConfigData(ByVal request As GetUIConfigData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginGetUIConfigData
        Throw New NotImplementedException()
    End Function
    Private Function EndGetUIConfigData(ByVal e As System.IAsyncResult) As GetUIConfigData.Response Implements IStaticDataManagerService.EndGetUIConfigData
        Throw New NotImplementedException()
    End Function
    Private Function ClearVersionData(ByVal request As ClearVersionData.Request) As ClearVersionData.Response Implements IStaticDataManagerService.ClearVersionData
        Throw New NotImplementedException()
    End Function
    Private Function BeginClearVersionData(ByVal request As ClearVersionData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginClearVersionData
        Throw New NotImplementedException()
    End Function
    Private Function EndClearVersionData(ByVal e As System.IAsyncResult) As ClearVersionData.Response Implements IStaticDataManagerService.EndClearVersionData
        Throw New NotImplementedException()
    End Function
    Private Function GetVersionData(ByVal request As GetVersionData.Request) As GetVersionData.Response Implements IStaticDataManagerService.GetVersionData
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetVersionData(ByVal request As GetVersionData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginGetVersionData
        Throw New NotImplementedException()
    End Function
    Private Function EndGetVersionData(ByVal e As System.IAsyncResult) As GetVersionData.Response Implements IStaticDataManagerService.EndGetVersionData
        Throw New NotImplementedException()
    End Function
    Private Function ClearUICoverageData(ByVal request As ClearUICoverageData.Request) As ClearUICoverageData.Response Implements IStaticDataManagerService.ClearUICoverageData
        Throw New NotImplementedException()
    End Function
    Private Function BeginClearUICoverageData(ByVal request As ClearUICoverageData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginClearUICoverageData
        Throw New NotImplementedException()
    End Function
    Private Function EndClearUICoverageData(ByVal e As System.IAsyncResult) As ClearUICoverageData.Response Implements IStaticDataManagerService.EndClearUICoverageData
        Throw New NotImplementedException()
    End Function
    Private Function GetUICoverageData(ByVal request As GetUICoverageData.Request) As GetUICoverageData.Response Implements IStaticDataManagerService.GetUICoverageData
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetUICoverageData(ByVal request As GetUICoverageData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginGetUICoverageData
        Throw New NotImplementedException()
    End Function
    Private Function EndGetUICoverageData(ByVal e As System.IAsyncResult) As GetUICoverageData.Response Implements IStaticDataManagerService.EndGetUICoverageData
        Throw New NotImplementedException()
    End Function
    Private Function LoadResolverConfig(ByVal request As LoadResolverConfig.Request) As LoadResolverConfig.Response Implements IStaticDataManagerService.LoadResolverConfig
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadResolverConfig(ByVal request As LoadResolverConfig.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginLoadResolverConfig
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadResolverConfig(ByVal e As System.IAsyncResult) As LoadResolverConfig.Response Implements IStaticDataManagerService.EndLoadResolverConfig
        Throw New NotImplementedException()
    End Function
    Private Function ResolveXML(ByVal request As ResolveXML.Request) As ResolveXML.Response Implements IStaticDataManagerService.ResolveXML
        Throw New NotImplementedException()
    End Function
    Private Function BeginResolveXML(ByVal request As ResolveXML.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginResolveXML
        Throw New NotImplementedException()
    End Function
    Private Function EndResolveXML(ByVal e As System.IAsyncResult) As ResolveXML.Response Implements IStaticDataManagerService.EndResolveXML
        Throw New NotImplementedException()
    End Function
    Private Function ClearDataFromAllManagers(ByVal request As ClearDataFromAllManagers.Request) As ClearDataFromAllManagers.Response Implements IStaticDataManagerService.ClearDataFromAllManagers
        Throw New NotImplementedException()
    End Function
    Private Function BeginClearDataFromAllManagers(ByVal request As ClearDataFromAllManagers.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginClearDataFromAllManagers
        Throw New NotImplementedException()
    End Function
    Private Function EndClearDataFromAllManagers(ByVal e As System.IAsyncResult) As ClearDataFromAllManagers.Response Implements IStaticDataManagerService.EndClearDataFromAllManagers
        Throw New NotImplementedException()
    End Function
    Private Function GetContactManagementData(ByVal request As GetContactManagementData.Request) As GetContactManagementData.Response Implements IStaticDataManagerService.GetContactManagementData
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetContactManagementData(ByVal request As GetContactManagementData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginGetContactManagementData
        Throw New NotImplementedException()
    End Function
    Private Function EndGetContactManagementData(ByVal e As System.IAsyncResult) As GetContactManagementData.Response Implements IStaticDataManagerService.EndGetContactManagementData
        Throw New NotImplementedException()
    End Function
    Private Function ClearContactManagementData(ByVal request As ClearContactManagementData.Request) As ClearContactManagementData.Response Implements IStaticDataManagerService.ClearContactManagementData
        Throw New NotImplementedException()
    End Function
    Private Function BeginClearContactManagementData(ByVal request As ClearContactManagementData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginClearContactManagementData
        Throw New NotImplementedException()
    End Function
    Private Function EndClearContactManagementData(ByVal e As System.IAsyncResult) As ClearContactManagementData.Response Implements IStaticDataManagerService.EndClearContactManagementData
        Throw New NotImplementedException()
    End Function
    Private Function BeginSupportLoadClaimPersonnel(ByVal request As SupportLoadClaimPersonnel.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginSupportLoadClaimPersonnel
        Throw New NotImplementedException()
    End Function
    Private Function EndSupportLoadClaimPersonnel(ByVal e As System.IAsyncResult) As SupportLoadClaimPersonnel.Response Implements IStaticDataManagerService.EndSupportLoadClaimPersonnel
        Throw New NotImplementedException()
    End Function
    Private Function GetSystemDataTable(ByVal request As GetSystemDataTable.Request) As GetSystemDataTable.Response Implements IStaticDataManagerService.GetSystemDataTable
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetSystemDataTable(ByVal request As GetSystemDataTable.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginGetSystemDataTable
        Throw New NotImplementedException()
    End Function
    Private Function EndGetSystemDataTable(ByVal e As System.IAsyncResult) As GetSystemDataTable.Response Implements IStaticDataManagerService.EndGetSystemDataTable
        Throw New NotImplementedException()
    End Function
    Private Function GetVersionDataTable(ByVal request As GetVersionDataTable.Request) As GetVersionDataTable.Response Implements IStaticDataManagerService.GetVersionDataTable
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetVersionDataTable(ByVal request As GetVersionDataTable.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginGetVersionDataTable
        Throw New NotImplementedException()
    End Function
    Private Function EndGetVersionDataTable(ByVal e As System.IAsyncResult) As GetVersionDataTable.Response Implements IStaticDataManagerService.EndGetVersionDataTable
        Throw New NotImplementedException()
    End Function
    Private Function GetSystemDataTableNames(ByVal request As GetSystemDataTableNames.Request) As GetSystemDataTableNames.Response Implements IStaticDataManagerService.GetSystemDataTableNames
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetSystemDataTableNames(ByVal request As GetSystemDataTableNames.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginGetSystemDataTableNames
        Throw New NotImplementedException()
    End Function
    Private Function EndGetSystemDataTableNames(ByVal e As System.IAsyncResult) As GetSystemDataTableNames.Response Implements IStaticDataManagerService.EndGetSystemDataTableNames
        Throw New NotImplementedException()
    End Function
    Private Function GetSystemSettingString(ByVal request As GetSystemSettingString.Request) As GetSystemSettingString.Response Implements IStaticDataManagerService.GetSystemSettingString
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetSystemSettingString(ByVal request As GetSystemSettingString.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginGetSystemSettingString
        Throw New NotImplementedException()
    End Function
    Private Function EndGetSystemSettingString(ByVal e As System.IAsyncResult) As GetSystemSettingString.Response Implements IStaticDataManagerService.EndGetSystemSettingString
        Throw New NotImplementedException()
    End Function
    Private Function GetInterfaceSettings(ByVal request As GetInterfaceSettings.Request) As GetInterfaceSettings.Response Implements IStaticDataManagerService.GetInterfaceSettings
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetInterfaceSettings(ByVal request As GetInterfaceSettings.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginGetInterfaceSettings
        Throw New NotImplementedException()
    End Function
    Private Function EndGetInterfaceSettings(ByVal e As System.IAsyncResult) As GetInterfaceSettings.Response Implements IStaticDataManagerService.EndGetInterfaceSettings
        Throw New NotImplementedException()
    End Function
    Private Function LoadInterfaceEnvironments(ByVal request As LoadInterfaceEnvironments.Request) As LoadInterfaceEnvironments.Response Implements IStaticDataManagerService.LoadInterfaceEnvironments
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadInterfaceEnvironments(ByVal request As LoadInterfaceEnvironments.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginLoadInterfaceEnvironments
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadInterfaceEnvironments(ByVal e As System.IAsyncResult) As LoadInterfaceEnvironments.Response Implements IStaticDataManagerService.EndLoadInterfaceEnvironments
        Throw New NotImplementedException()
    End Function
    Private Function SaveInterfaceEnvironment(ByVal request As SaveInterfaceEnvironment.Request) As SaveInterfaceEnvironment.Response Implements IStaticDataManagerService.SaveInterfaceEnvironment
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveInterfaceEnvironment(ByVal request As SaveInterfaceEnvironment.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginSaveInterfaceEnvironment
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveInterfaceEnvironment(ByVal e As System.IAsyncResult) As SaveInterfaceEnvironment.Response Implements IStaticDataManagerService.EndSaveInterfaceEnvironment
        Throw New NotImplementedException()
    End Function
    Private Function DeleteInterfaceEnvironment(ByVal request As DeleteInterfaceEnvironment.Request) As DeleteInterfaceEnvironment.Response Implements IStaticDataManagerService.DeleteInterfaceEnvironment
        Throw New NotImplementedException()
    End Function
    Private Function BeginDeleteInterfaceEnvironment(ByVal request As DeleteInterfaceEnvironment.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginDeleteInterfaceEnvironment
        Throw New NotImplementedException()
    End Function
    Private Function EndDeleteInterfaceEnvironment(ByVal e As System.IAsyncResult) As DeleteInterfaceEnvironment.Response Implements IStaticDataManagerService.EndDeleteInterfaceEnvironment
        Throw New NotImplementedException()
    End Function
    Private Function LoadInterfaceConfigs(ByVal request As LoadInterfaceConfigs.Request) As LoadInterfaceConfigs.Response Implements IStaticDataManagerService.LoadInterfaceConfigs
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadInterfaceConfigs(ByVal request As LoadInterfaceConfigs.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginLoadInterfaceConfigs
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadInterfaceConfigs(ByVal e As System.IAsyncResult) As LoadInterfaceConfigs.Response Implements IStaticDataManagerService.EndLoadInterfaceConfigs
        Throw New NotImplementedException()
    End Function
    Private Function LoadInterfaceConfigSettingsInfo(ByVal request As LoadInterfaceConfigSettingsInfo.Request) As LoadInterfaceConfigSettingsInfo.Response Implements IStaticDataManagerService.LoadInterfaceConfigSettingsInfo
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadInterfaceConfigSettingsInfo(ByVal request As LoadInterfaceConfigSettingsInfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginLoadInterfaceConfigSettingsInfo
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadInterfaceConfigSettingsInfo(ByVal e As System.IAsyncResult) As LoadInterfaceConfigSettingsInfo.Response Implements IStaticDataManagerService.EndLoadInterfaceConfigSettingsInfo
        Throw New NotImplementedException()
    End Function
    Private Function SaveInterfaceConfig(ByVal request As SaveInterfaceConfig.Request) As SaveInterfaceConfig.Response Implements IStaticDataManagerService.SaveInterfaceConfig
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveInterfaceConfig(ByVal request As SaveInterfaceConfig.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginSaveInterfaceConfig
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveInterfaceConfig(ByVal e As System.IAsyncResult) As SaveInterfaceConfig.Response Implements IStaticDataManagerService.EndSaveInterfaceConfig
        Throw New NotImplementedException()
    End Function
    Private Function DeleteInterfaceConfig(ByVal request As DeleteInterfaceConfig.Request) As DeleteInterfaceConfig.Response Implements IStaticDataManagerService.DeleteInterfaceConfig
        Throw New NotImplementedException()
    End Function
    Private Function BeginDeleteInterfaceConfig(ByVal request As DeleteInterfaceConfig.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginDeleteInterfaceConfig
        Throw New NotImplementedException()
    End Function
    Private Function EndDeleteInterfaceConfig(ByVal e As System.IAsyncResult) As DeleteInterfaceConfig.Response Implements IStaticDataManagerService.EndDeleteInterfaceConfig
        Throw New NotImplementedException()
    End Function
    Private Function LoadVersionConfiguration(ByVal request As LoadVersionConfiguration.Request) As LoadVersionConfiguration.Response Implements IStaticDataManagerService.LoadVersionConfiguration
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadVersionConfiguration(ByVal request As LoadVersionConfiguration.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginLoadVersionConfiguration
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadVersionConfiguration(ByVal e As System.IAsyncResult) As LoadVersionConfiguration.Response Implements IStaticDataManagerService.EndLoadVersionConfiguration
        Throw New NotImplementedException()
    End Function
    Private Function LoadSelectedVersionConfig(ByVal request As LoadSelectedVersionConfig.Request) As LoadSelectedVersionConfig.Response Implements IStaticDataManagerService.LoadSelectedVersionConfig
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadSelectedVersionConfig(ByVal request As LoadSelectedVersionConfig.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginLoadSelectedVersionConfig
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadSelectedVersionConfig(ByVal e As System.IAsyncResult) As LoadSelectedVersionConfig.Response Implements IStaticDataManagerService.EndLoadSelectedVersionConfig
        Throw New NotImplementedException()
    End Function
    Private Function SaveSelectedItemsForVersionConfig(ByVal request As SaveSelectedItemsForVersionConfig.Request) As SaveSelectedItemsForVersionConfig.Response Implements IStaticDataManagerService.SaveSelectedItemsForVersionConfig
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveSelectedItemsForVersionConfig(ByVal request As SaveSelectedItemsForVersionConfig.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginSaveSelectedItemsForVersionConfig
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveSelectedItemsForVersionConfig(ByVal e As System.IAsyncResult) As SaveSelectedItemsForVersionConfig.Response Implements IStaticDataManagerService.EndSaveSelectedItemsForVersionConfig
        Throw New NotImplementedException()
    End Function
    Private Function ValidateVersionConfiguration(ByVal request As ValidateVersionConfiguration.Request) As ValidateVersionConfiguration.Response Implements IStaticDataManagerService.ValidateVersionConfiguration
        Throw New NotImplementedException()
    End Function
    Private Function BeginValidateVersionConfiguration(ByVal request As ValidateVersionConfiguration.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IStaticDataManagerService.BeginValidateVersionConfiguration
        Throw New NotImplementedException()
    End Function
    Private Function EndValidateVersionConfiguration(ByVal e As System.IAsyncResult) As ValidateVersionConfiguration.Response Implements IStaticDataManagerService.EndValidateVersionConfiguration
        Throw New NotImplementedException()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
