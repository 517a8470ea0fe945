' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): the system date, kept in memory for the process.
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.UtilityService

Public Class UtilityService
    Implements IUtilityService

    ''' <summary>Today until a date is set.</summary>
    Private Shared m_SystemDate As Date = Date.Today

    Public Function GetSystemDate(ByVal request As GetSystemDate.Request) As GetSystemDate.Response Implements IUtilityService.GetSystemDate
        Dim response As New GetSystemDate.Response
        If ServiceCall.IsAuthorized(response.DiamondValidation) Then response.ResponseData.SystemDate = m_SystemDate
        Return response
    End Function

    ''' <summary>Stores the date part of the given date; an empty date is refused.</summary>
    Public Function SetSystemDate(ByVal request As SetSystemDate.Request) As SetSystemDate.Response Implements IUtilityService.SetSystemDate
        Dim response As New SetSystemDate.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response
        If request.RequestData.SystemDate = Date.MinValue Then
            response.DiamondValidation.AddError("A system date is required.")
        Else
            m_SystemDate = request.RequestData.SystemDate.Date
        End If
        Return response
    End Function

    ' The contract's other members: this stand-in does not answer them.
    Private Function LookupGeoInfo(ByVal request As LookupGeoInfo.Request) As LookupGeoInfo.Response Implements IUtilityService.LookupGeoInfo
        Throw New NotImplementedException()
    End Function
    Private Function BeginLookupGeoInfo(request As LookupGeoInfo.Request, callback As System.AsyncCallback, ByVal [object] As System.Object) As System.IAsyncResult Implements IUtilityService.BeginLookupGeoInfo
        Throw New NotImplementedException()
    End Function
    Private Function EndLookupGeoInfo(ByVal e As System.IAsyncResult) As LookupGeoInfo.Response Implements IUtilityService.EndLookupGeoInfo
        Throw New NotImplementedException()
    End Function
    Private Function TaxCodeFilterLookup(ByVal request As TaxCodeFilterLookup.Request) As TaxCodeFilterLookup.Response Implements IUtilityService.TaxCodeFilterLookup
        Throw New NotImplementedException()
    End Function
    Private Function BeginTaxCodeFilterLookup(ByVal request As TaxCodeFilterLookup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IUtilityService.BeginTaxCodeFilterLookup
        Throw New NotImplementedException()
    End Function
    Private Function EndTaxCodeFilterLookup(ByVal e As System.IAsyncResult) As TaxCodeFilterLookup.Response Implements IUtilityService.EndTaxCodeFilterLookup
        Throw New NotImplementedException()
    End Function
    Private Function AddTaxCodeToLocation(ByVal request As AddTaxCodeToLocation.Request) As AddTaxCodeToLocation.Response Implements IUtilityService.AddTaxCodeToLocation
        Throw New NotImplementedException()
    End Function
    Private Function BeginAddTaxCodeToLocation(request As AddTaxCodeToLocation.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginAddTaxCodeToLocation
        Throw New NotImplementedException()
    End Function
    Private Function EndAddTaxCodeToLocation(ByVal e As System.IAsyncResult) As AddTaxCodeToLocation.Response Implements IUtilityService.EndAddTaxCodeToLocation
        Throw New NotImplementedException()
    End Function
    Private Function TaxCodeLookupWithParse(ByVal request As TaxCodeLookupWithParse.Request) As TaxCodeLookupWithParse.Response Implements IUtilityService.TaxCodeLookupWithParse
        Throw New NotImplementedException()
    End Function
    Private Function BeginTaxCodeLookupWithParse(request As TaxCodeLookupWithParse.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginTaxCodeLookupWithParse
        Throw New NotImplementedException()
    End Function
    Private Function EndTaxCodeLookupWithParse(ByVal e As System.IAsyncResult) As TaxCodeLookupWithParse.Response Implements IUtilityService.EndTaxCodeLookupWithParse
        Throw New NotImplementedException()
    End Function
    Private Function ParseAddress(ByVal request As ParseAddress.Request) As ParseAddress.Response Implements IUtilityService.ParseAddress
        Throw New NotImplementedException()
    End Function
    Private Function BeginParseAddress(request As ParseAddress.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginParseAddress
        Throw New NotImplementedException()
    End Function
    Private Function EndParseAddress(ByVal e As System.IAsyncResult) As ParseAddress.Response Implements IUtilityService.EndParseAddress
        Throw New NotImplementedException()
    End Function
    Private Function TaxCodeLookup(ByVal request As TaxCodeLookup.Request) As TaxCodeLookup.Response Implements IUtilityService.TaxCodeLookup
        Throw New NotImplementedException()
    End Function
    Private Function BeginTaxCodeLookup(request As TaxCodeLookup.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginTaxCodeLookup
        Throw New NotImplementedException()
    End Function
    Private Function EndTaxCodeLookup(ByVal e As System.IAsyncResult) As TaxCodeLookup.Response Implements IUtilityService.EndTaxCodeLookup
        Throw New NotImplementedException()
    End Function
    Private Function TaxCodeLookupExtended(ByVal request As TaxCodeLookupExtended.Request) As TaxCodeLookupExtended.Response Implements IUtilityService.TaxCodeLookupExtended
        Throw New NotImplementedException()
    End Function
    Private Function BeginTaxCodeLookupExtended(request As TaxCodeLookupExtended.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginTaxCodeLookupExtended
        Throw New NotImplementedException()
    End Function
    Private Function EndTaxCodeLookupExtended(ByVal e As System.IAsyncResult) As TaxCodeLookupExtended.Response Implements IUtilityService.EndTaxCodeLookupExtended
        Throw New NotImplementedException()
    End Function
    Private Function GetProximityTypes(ByVal request As GetProximityTypes.Request) As GetProximityTypes.Response Implements IUtilityService.GetProximityTypes
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetProximityTypes(request As GetProximityTypes.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginGetProximityTypes
        Throw New NotImplementedException()
    End Function
    Private Function EndGetProximityTypes(ByVal e As System.IAsyncResult) As GetProximityTypes.Response Implements IUtilityService.EndGetProximityTypes
        Throw New NotImplementedException()
    End Function
    Private Function GetWindPools(ByVal request As GetWindPools.Request) As GetWindPools.Response Implements IUtilityService.GetWindPools
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetWindPools(request As GetWindPools.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginGetWindPools
        Throw New NotImplementedException()
    End Function
    Private Function EndGetWindPools(ByVal e As System.IAsyncResult) As GetWindPools.Response Implements IUtilityService.EndGetWindPools
        Throw New NotImplementedException()
    End Function
    Private Function GetUserOverrideEnables(ByVal request As GetUserOverrideEnables.Request) As GetUserOverrideEnables.Response Implements IUtilityService.GetUserOverrideEnables
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetUserOverrideEnables(request As GetUserOverrideEnables.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginGetUserOverrideEnables
        Throw New NotImplementedException()
    End Function
    Private Function EndGetUserOverrideEnables(ByVal e As System.IAsyncResult) As GetUserOverrideEnables.Response Implements IUtilityService.EndGetUserOverrideEnables
        Throw New NotImplementedException()
    End Function
    Private Function GetServerName(ByVal request As GetServerName.Request) As GetServerName.Response Implements IUtilityService.GetServerName
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetServerName(request As GetServerName.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginGetServerName
        Throw New NotImplementedException()
    End Function
    Private Function EndGetServerName(ByVal e As System.IAsyncResult) As GetServerName.Response Implements IUtilityService.EndGetServerName
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetSystemDate(request As GetSystemDate.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginGetSystemDate
        Throw New NotImplementedException()
    End Function
    Private Function EndGetSystemDate(ByVal e As System.IAsyncResult) As GetSystemDate.Response Implements IUtilityService.EndGetSystemDate
        Throw New NotImplementedException()
    End Function
    Private Function BeginSetSystemDate(request As SetSystemDate.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginSetSystemDate
        Throw New NotImplementedException()
    End Function
    Private Function EndSetSystemDate(ByVal e As System.IAsyncResult) As SetSystemDate.Response Implements IUtilityService.EndSetSystemDate
        Throw New NotImplementedException()
    End Function
    Private Function GetSystemTime(ByVal request As GetSystemTime.Request) As GetSystemTime.Response Implements IUtilityService.GetSystemTime
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetSystemTime(request As GetSystemTime.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginGetSystemTime
        Throw New NotImplementedException()
    End Function
    Private Function EndGetSystemTime(ByVal e As System.IAsyncResult) As GetSystemTime.Response Implements IUtilityService.EndGetSystemTime
        Throw New NotImplementedException()
    End Function
    Private Function LoadServerData(ByVal request As LoadServerData.Request) As LoadServerData.Response Implements IUtilityService.LoadServerData
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadServerData(request As LoadServerData.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginLoadServerData
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadServerData(ByVal e As System.IAsyncResult) As LoadServerData.Response Implements IUtilityService.EndLoadServerData
        Throw New NotImplementedException()
    End Function
    Private Function VerifyAddress(ByVal request As VerifyAddress.Request) As VerifyAddress.Response Implements IUtilityService.VerifyAddress
        Throw New NotImplementedException()
    End Function
    Private Function BeginVerifyAddress(request As VerifyAddress.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginVerifyAddress
        Throw New NotImplementedException()
    End Function
    Private Function EndVerifyAddress(ByVal e As System.IAsyncResult) As VerifyAddress.Response Implements IUtilityService.EndVerifyAddress
        Throw New NotImplementedException()
    End Function
    Private Function AgencyTaxCodeSCLookup(ByVal request As AgencyTaxCodeSCLookup.Request) As AgencyTaxCodeSCLookup.Response Implements IUtilityService.AgencyTaxCodeSCLookup
        Throw New NotImplementedException()
    End Function
    Private Function BeginAgencyTaxCodeSCLookup(request As AgencyTaxCodeSCLookup.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginAgencyTaxCodeSCLookup
        Throw New NotImplementedException()
    End Function
    Private Function EndAgencyTaxCodeSCLookup(ByVal e As System.IAsyncResult) As AgencyTaxCodeSCLookup.Response Implements IUtilityService.EndAgencyTaxCodeSCLookup
        Throw New NotImplementedException()
    End Function
    Private Function LoadErrorLogRecords(ByVal request As LoadErrorLogRecords.Request) As LoadErrorLogRecords.Response Implements IUtilityService.LoadErrorLogRecords
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadErrorLogRecords(request As LoadErrorLogRecords.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginLoadErrorLogRecords
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadErrorLogRecords(ByVal e As System.IAsyncResult) As LoadErrorLogRecords.Response Implements IUtilityService.EndLoadErrorLogRecords
        Throw New NotImplementedException()
    End Function
    Private Function GetGenericProcessStatus(ByVal request As GetGenericProcessStatus.Request) As GetGenericProcessStatus.Response Implements IUtilityService.GetGenericProcessStatus
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetGenericProcessStatus(request As GetGenericProcessStatus.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginGetGenericProcessStatus
        Throw New NotImplementedException()
    End Function
    Private Function EndGetGenericProcessStatus(ByVal e As System.IAsyncResult) As GetGenericProcessStatus.Response Implements IUtilityService.EndGetGenericProcessStatus
        Throw New NotImplementedException()
    End Function
    Private Function GenerateTestError(ByVal request As GenerateTestError.Request) As GenerateTestError.Response Implements IUtilityService.GenerateTestError
        Throw New NotImplementedException()
    End Function
    Private Function BeginGenerateTestError(request As GenerateTestError.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginGenerateTestError
        Throw New NotImplementedException()
    End Function
    Private Function EndGenerateTestError(ByVal e As System.IAsyncResult) As GenerateTestError.Response Implements IUtilityService.EndGenerateTestError
        Throw New NotImplementedException()
    End Function
    Private Function LogException(ByVal request As LogException.Request) As LogException.Response Implements IUtilityService.LogException
        Throw New NotImplementedException()
    End Function
    Private Function BeginLogException(request As LogException.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginLogException
        Throw New NotImplementedException()
    End Function
    Private Function EndLogException(ByVal e As System.IAsyncResult) As LogException.Response Implements IUtilityService.EndLogException
        Throw New NotImplementedException()
    End Function
    Private Function ValidateCityStateZipCounty(ByVal request As ValidateCityStateZipCounty.Request) As ValidateCityStateZipCounty.Response Implements IUtilityService.ValidateCityStateZipCounty
        Throw New NotImplementedException()
    End Function
    Private Function BeginValidateCityStateZipCounty(request As ValidateCityStateZipCounty.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginValidateCityStateZipCounty
        Throw New NotImplementedException()
    End Function
    Private Function EndValidateCityStateZipCounty(ByVal e As System.IAsyncResult) As ValidateCityStateZipCounty.Response Implements IUtilityService.EndValidateCityStateZipCounty
        Throw New NotImplementedException()
    End Function
    Private Function SendText(ByVal request As SendText.Request) As SendText.Response Implements IUtilityService.SendText
        Throw New NotImplementedException()
    End Function
    Private Function BeginSendText(request As SendText.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginSendText
        Throw New NotImplementedException()
    End Function
    Private Function EndSendText(ByVal e As System.IAsyncResult) As SendText.Response Implements IUtilityService.EndSendText
        Throw New NotImplementedException()
    End Function
    Private Function SendEmail(ByVal request As SendEmail.Request) As SendEmail.Response Implements IUtilityService.SendEmail
        Throw New NotImplementedException()
    End Function
    Private Function BeginSendEmail(request As SendEmail.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginSendEmail
        Throw New NotImplementedException()
    End Function
    Private Function EndSendEmail(ByVal e As System.IAsyncResult) As SendEmail.Response Implements IUtilityService.EndSendEmail
        Throw New NotImplementedException()
    End Function
    Private Function SendSystemEmail(ByVal request As SendSystemEmail.Request) As SendSystemEmail.Response Implements IUtilityService.SendSystemEmail
        Throw New NotImplementedException()
    End Function
    Private Function BeginSendSystemEmail(request As SendSystemEmail.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginSendSystemEmail
        Throw New NotImplementedException()
    End Function
    Private Function EndSendSystemEmail(ByVal e As System.IAsyncResult) As SendSystemEmail.Response Implements IUtilityService.EndSendSystemEmail
        Throw New NotImplementedException()
    End Function
    Private Function SaveEndpoint(ByVal request As SaveEndpoint.Request) As SaveEndpoint.Response Implements IUtilityService.SaveEndpoint
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveEndpoint(request As SaveEndpoint.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginSaveEndpoint
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveEndpoint(ByVal e As System.IAsyncResult) As SaveEndpoint.Response Implements IUtilityService.EndSaveEndpoint
        Throw New NotImplementedException()
    End Function
    Private Function LoadEndpoints(ByVal request As LoadEndpoints.Request) As LoadEndpoints.Response Implements IUtilityService.LoadEndpoints
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadEndpoints(request As LoadEndpoints.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginLoadEndpoints
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadEndpoints(ByVal e As System.IAsyncResult) As LoadEndpoints.Response Implements IUtilityService.EndLoadEndpoints
        Throw New NotImplementedException()
    End Function
    Private Function SendPolicyNotification(ByVal request As SendPolicyNotification.Request) As SendPolicyNotification.Response Implements IUtilityService.SendPolicyNotification
        Throw New NotImplementedException()
    End Function
    Private Function BeginSendPolicyNotification(request As SendPolicyNotification.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginSendPolicyNotification
        Throw New NotImplementedException()
    End Function
    Private Function EndSendPolicyNotification(ByVal e As System.IAsyncResult) As SendPolicyNotification.Response Implements IUtilityService.EndSendPolicyNotification
        Throw New NotImplementedException()
    End Function
    Private Function LoadSystemEmailKey(ByVal request As LoadSystemEmailKey.Request) As LoadSystemEmailKey.Response Implements IUtilityService.LoadSystemEmailKey
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadSystemEmailKey(request As LoadSystemEmailKey.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginLoadSystemEmailKey
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadSystemEmailKey(ByVal e As System.IAsyncResult) As LoadSystemEmailKey.Response Implements IUtilityService.EndLoadSystemEmailKey
        Throw New NotImplementedException()
    End Function
    Private Function SaveSystemEmailKey(ByVal request As SaveSystemEmailKey.Request) As SaveSystemEmailKey.Response Implements IUtilityService.SaveSystemEmailKey
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveSystemEmailKey(request As SaveSystemEmailKey.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginSaveSystemEmailKey
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveSystemEmailKey(ByVal e As System.IAsyncResult) As SaveSystemEmailKey.Response Implements IUtilityService.EndSaveSystemEmailKey
        Throw New NotImplementedException()
    End Function
    Private Function ProcessMigration(ByVal request As ProcessMigration.Request) As ProcessMigration.Response Implements IUtilityService.ProcessMigration
        Throw New NotImplementedException()
    End Function
    Private Function BeginProcessMigration(request As ProcessMigration.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginProcessMigration
        Throw New NotImplementedException()
    End Function
    Private Function EndProcessMigration(ByVal e As System.IAsyncResult) As ProcessMigration.Response Implements IUtilityService.EndProcessMigration
        Throw New NotImplementedException()
    End Function
    Private Function CountProcessedRecords(ByVal request As CountProcessedRecords.Request) As CountProcessedRecords.Response Implements IUtilityService.CountProcessedRecords
        Throw New NotImplementedException()
    End Function
    Private Function BeginCountProcessedRecords(request As CountProcessedRecords.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginCountProcessedRecords
        Throw New NotImplementedException()
    End Function
    Private Function EndCountProcessedRecords(ByVal e As System.IAsyncResult) As CountProcessedRecords.Response Implements IUtilityService.EndCountProcessedRecords
        Throw New NotImplementedException()
    End Function
    Private Function CountRemainingRecordsToProcess(ByVal request As CountRemainingRecordsToProcess.Request) As CountRemainingRecordsToProcess.Response Implements IUtilityService.CountRemainingRecordsToProcess
        Throw New NotImplementedException()
    End Function
    Private Function BeginCountRemainingRecordsToProcess(request As CountRemainingRecordsToProcess.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginCountRemainingRecordsToProcess
        Throw New NotImplementedException()
    End Function
    Private Function EndCountRemainingRecordsToProcess(ByVal e As System.IAsyncResult) As CountRemainingRecordsToProcess.Response Implements IUtilityService.EndCountRemainingRecordsToProcess
        Throw New NotImplementedException()
    End Function
    Private Function IsMigrationProcessRunning(ByVal request As IsMigrationProcessRunning.Request) As IsMigrationProcessRunning.Response Implements IUtilityService.IsMigrationProcessRunning
        Throw New NotImplementedException()
    End Function
    Private Function BeginIsMigrationProcessRunning(request As IsMigrationProcessRunning.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginIsMigrationProcessRunning
        Throw New NotImplementedException()
    End Function
    Private Function EndIsMigrationProcessRunning(ByVal e As System.IAsyncResult) As IsMigrationProcessRunning.Response Implements IUtilityService.EndIsMigrationProcessRunning
        Throw New NotImplementedException()
    End Function
    Private Function UpdateMigrationProcess(ByVal request As UpdateMigrationProcess.Request) As UpdateMigrationProcess.Response Implements IUtilityService.UpdateMigrationProcess
        Throw New NotImplementedException()
    End Function
    Private Function BeginUpdateMigrationProcess(request As UpdateMigrationProcess.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginUpdateMigrationProcess
        Throw New NotImplementedException()
    End Function
    Private Function EndUpdateMigrationProcess(ByVal e As System.IAsyncResult) As UpdateMigrationProcess.Response Implements IUtilityService.EndUpdateMigrationProcess
        Throw New NotImplementedException()
    End Function
    Private Function AddChangeLogRecord(ByVal request As AddChangeLogRecord.Request) As AddChangeLogRecord.Response Implements IUtilityService.AddChangeLogRecord
        Throw New NotImplementedException()
    End Function
    Private Function GetCacheMonitorEditions(ByVal request As GetCacheMonitorEditions.Request) As GetCacheMonitorEditions.Response Implements IUtilityService.GetCacheMonitorEditions
        Throw New NotImplementedException()
    End Function
    Private Function CreateErrorLog(ByVal request As CreateErrorLog.Request) As CreateErrorLog.Response Implements IUtilityService.CreateErrorLog
        Throw New NotImplementedException()
    End Function
    Private Function DeleteSpreadsheet(ByVal request As DeleteSpreadsheet.Request) As DeleteSpreadsheet.Response Implements IUtilityService.DeleteSpreadsheet
        Throw New NotImplementedException()
    End Function
    Private Function LoadSpreadsheet(ByVal request As LoadSpreadsheet.Request) As LoadSpreadsheet.Response Implements IUtilityService.LoadSpreadsheet
        Throw New NotImplementedException()
    End Function
    Private Function SaveSpreadsheet(ByVal request As SaveSpreadsheet.Request) As SaveSpreadsheet.Response Implements IUtilityService.SaveSpreadsheet
        Throw New NotImplementedException()
    End Function
    Private Function LoadSpreadsheetTemplates(ByVal request As LoadSpreadsheetTemplates.Request) As LoadSpreadsheetTemplates.Response Implements IUtilityService.LoadSpreadsheetTemplates
        Throw New NotImplementedException()
    End Function
    Private Function LoadChangeLogRecords(ByVal request As LoadChangeLogRecords.Request) As LoadChangeLogRecords.Response Implements IUtilityService.LoadChangeLogRecords
        Throw New NotImplementedException()
    End Function
    Private Function LoadChangeLogTypes(ByVal request As LoadChangeLogTypes.Request) As LoadChangeLogTypes.Response Implements IUtilityService.LoadChangeLogTypes
        Throw New NotImplementedException()
    End Function
    Private Function LoadPhoneCarriers(ByVal request As LoadPhoneCarriers.Request) As LoadPhoneCarriers.Response Implements IUtilityService.LoadPhoneCarriers
        Throw New NotImplementedException()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
