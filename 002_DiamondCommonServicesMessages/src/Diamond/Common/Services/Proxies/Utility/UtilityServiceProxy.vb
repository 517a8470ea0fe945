Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.UtilityService

Namespace Global.Diamond.Common.Services.Proxies.Utility

    ''' <summary>
    ''' Client-side proxy for IUtilityService. Every member hands its request to ProxyBase.Execute
    ''' together with a method name, and GetBusinessObject receives that name unchanged. The name
    ''' sent to the business side must therefore equal the interface member name.
    ''' </summary>
    Public Class UtilityServiceProxy
        Inherits ProxyBase
        Implements IUtilityService

        ''' <summary>
        ''' Hook that ProxyBase overrides to reach the business object. The three strings name the
        ''' service, the assembly and the full type, and they must stay in step with the business
        ''' service's real names. methodName is passed through exactly as Execute supplied it.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(methodName As String) As Object
            ' The type argument IUtilityService is the same contract this class implements. The
            ' last argument is the text Execute forwarded, such as "ParseAddress" when
            ' ParseAddress was called, with no mapping between the proxy member and this call.
            ' Editing one of the three strings here affects every member of the class at once,
            ' because each of them ends up here.
            Return Me.GetBusinessObjectInternal(Of IUtilityService)("UtilityService", "Diamond.Services", "Diamond.Services.UtilityService", methodName)
        End Function

        ''' <summary>
        ''' Each synchronous member below has the same shape. The Request and Response type
        ''' arguments given to Execute are the nested pair of a single message class, and the
        ''' Response comes back to the caller exactly as Execute produced it, with no checks or
        ''' mapping here. A new member copies this shape with its own message class in the
        ''' parameter, the return type and both type arguments.
        ''' </summary>
        Public Function LookupGeoInfo(request As LookupGeoInfo.Request) As LookupGeoInfo.Response Implements Interfaces.IUtilityService.LookupGeoInfo
            ' GetCurrentMethod().Name returns the name of this proxy method, which here is
            ' "LookupGeoInfo". If a proxy method is renamed, the name sent changes with it, so
            ' proxy method names must keep matching the interface members. The same pattern is
            ' used by every member that calls GetCurrentMethod.
            Return Me.Execute(Of LookupGeoInfo.Request, LookupGeoInfo.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The name sent here is "TaxCodeFilterLookup", taken from this declaration with its
        ''' declared casing. The request reference goes straight to Execute, and nothing in this
        ''' class copies or alters it first.
        ''' </summary>
        Public Function TaxCodeFilterLookup(request As TaxCodeFilterLookup.Request) As TaxCodeFilterLookup.Response Implements IUtilityService.TaxCodeFilterLookup
            Return Me.Execute(Of TaxCodeFilterLookup.Request, TaxCodeFilterLookup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' A call that changes data is forwarded exactly like the read-only lookups. The proxy adds
        ''' no repeat protection, so calling AddTaxCodeToLocation twice calls Execute twice with
        ''' whatever each request carries.
        ''' </summary>
        Public Function AddTaxCodeToLocation(request As AddTaxCodeToLocation.Request) As AddTaxCodeToLocation.Response Implements IUtilityService.AddTaxCodeToLocation
            Return Me.Execute(Of AddTaxCodeToLocation.Request, AddTaxCodeToLocation.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' No parsing happens in the proxy despite the member name. The request object is all that
        ''' crosses to Execute, and the reply is whatever Execute returns.
        ''' </summary>
        Public Function TaxCodeLookupWithParse(request As TaxCodeLookupWithParse.Request) As TaxCodeLookupWithParse.Response Implements IUtilityService.TaxCodeLookupWithParse
            Return Me.Execute(Of TaxCodeLookupWithParse.Request, TaxCodeLookupWithParse.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The parameter type, the return type and the two type arguments must all name
        ''' ParseAddress. A mismatch between the declaration and the Of clause stops the build, so
        ''' the declaration line and the Execute line are edited together.
        ''' </summary>
        Public Function ParseAddress(request As ParseAddress.Request) As ParseAddress.Response Implements IUtilityService.ParseAddress
            Return Me.Execute(Of ParseAddress.Request, ParseAddress.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' TaxCodeLookup, TaxCodeLookupWithParse, TaxCodeLookupExtended and TaxCodeFilterLookup
        ''' have identical bodies. GetBusinessObject still receives a different methodName for each,
        ''' because each name comes from its own declaration.
        ''' </summary>
        Public Function TaxCodeLookup(request As TaxCodeLookup.Request) As TaxCodeLookup.Response Implements IUtilityService.TaxCodeLookup
            Return Me.Execute(Of TaxCodeLookup.Request, TaxCodeLookup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' GetCurrentMethod runs again on every call, so the name is looked up by reflection each
        ''' time rather than stored in a field. For this member it yields "TaxCodeLookupExtended".
        ''' </summary>
        Public Function TaxCodeLookupExtended(request As TaxCodeLookupExtended.Request) As TaxCodeLookupExtended.Response Implements IUtilityService.TaxCodeLookupExtended
            Return Me.Execute(Of TaxCodeLookupExtended.Request, TaxCodeLookupExtended.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' A request object is still required even for a plain list fetch. The proxy forwards
        ''' whatever reference it receives, including Nothing, without checking it.
        ''' </summary>
        Public Function GetProximityTypes(request As GetProximityTypes.Request) As GetProximityTypes.Response Implements IUtilityService.GetProximityTypes
            Return Me.Execute(Of GetProximityTypes.Request, GetProximityTypes.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This class keeps no cache of results, so every call to GetWindPools goes through Execute
        ''' again and returns a fresh Response.
        ''' </summary>
        Public Function GetWindPools(request As GetWindPools.Request) As GetWindPools.Response Implements IUtilityService.GetWindPools
            Return Me.Execute(Of GetWindPools.Request, GetWindPools.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The string sent, "GetUserOverrideEnables", matches the interface member named in the
        ''' Implements clause. They stay equal only while this method and the interface member are
        ''' renamed together.
        ''' </summary>
        Public Function GetUserOverrideEnables(request As GetUserOverrideEnables.Request) As GetUserOverrideEnables.Response Implements IUtilityService.GetUserOverrideEnables
            Return Me.Execute(Of GetUserOverrideEnables.Request, GetUserOverrideEnables.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Only the Request overload exists for this operation. Unlike GetSystemDate and
        ''' GetSystemTime, there is no convenience overload that unwraps ResponseData, so callers
        ''' read it from the Response themselves.
        ''' </summary>
        Public Function GetServerName(request As GetServerName.Request) As GetServerName.Response Implements IUtilityService.GetServerName
            Return Me.Execute(Of GetServerName.Request, GetServerName.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Both ways of reading the server date, this overload and the parameterless one below, end
        ''' in this single Execute call. Any change to how the date request is sent belongs here.
        ''' </summary>
        Public Function GetSystemDate(request As GetSystemDate.Request) As GetSystemDate.Response Implements IUtilityService.GetSystemDate
            Return Me.Execute(Of GetSystemDate.Request, GetSystemDate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' Convenience overload that returns the date alone. It sends an empty request and expects
        ''' Execute to return a response whose ResponseData is set. A missing response or missing
        ''' ResponseData raises NullReferenceException here rather than returning a default date.
        ''' </summary>
        Public Function GetSystemDate() As DateTime
            ' This overload has no Implements clause, so it can be reached only through a
            ' UtilityServiceProxy reference, not through IUtilityService. The request is sent with
            ' only what its constructor provides, because nothing is set on it.
            Dim request As New GetSystemDate.Request
            Dim response As GetSystemDate.Response = Nothing

            ' Overload resolution picks the Request overload here, so the call still goes through
            ' Execute. GetCurrentMethod inside that overload gives "GetSystemDate", the name both
            ' overloads share.
            response = Me.GetSystemDate(request)

            ' The DateTime is passed through untouched, Kind included. No conversion between local
            ' and universal time is done on this side.
            Return response.ResponseData.SystemDate
        End Function

        ''' <summary>
        ''' Callers that already hold a DateTime can use this overload and skip the
        ''' culture-dependent text parsing of the string overload. The Response, including its
        ''' DiamondValidation, is returned here without being merged anywhere.
        ''' </summary>
        Public Function SetSystemDate(request As SetSystemDate.Request) As SetSystemDate.Response Implements IUtilityService.SetSystemDate
            Return Me.Execute(Of SetSystemDate.Request, SetSystemDate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' Convenience overload that takes the date as text and reports results through
        ''' diamondValidation. diamondValidation must not be Nothing, because Merge is called on it.
        ''' Although it is ByRef, the reference is never reassigned; results are merged into the
        ''' object the caller passed.
        ''' </summary>
        Public Sub SetSystemDate(systemDate As String, ByRef diamondValidation As Objects.DiamondValidation)
            ' The steps that follow assume the Request constructor has already created
            ' RequestData, because SystemDate is assigned on it without a check. Like the other
            ' convenience overloads, this one has no Implements clause and cannot be reached
            ' through IUtilityService.
            Dim request As New SetSystemDate.Request
            Dim response As SetSystemDate.Response = Nothing

            ' The string is parsed with the current culture before any call is made. An unparsable
            ' value throws FormatException and nothing is sent. Nothing parses to
            ' DateTime.MinValue and is sent. Day/month order follows the culture, so the same text
            ' can give different dates on differently configured machines.
            request.RequestData.SystemDate = Convert.ToDateTime(systemDate)

            ' The name forwarded is "SetSystemDate", taken from the Request overload. No separate
            ' name is needed for the string overload.
            response = Me.SetSystemDate(request)

            ' This relies on response.DiamondValidation being set. Any validation already held by
            ' the caller's object is combined with the server's rather than cleared.
            diamondValidation.Merge(response.DiamondValidation)
        End Sub

        ''' <summary>
        ''' This is the Request overload bound to the interface. The parameterless GetSystemTime
        ''' below reaches the server only by calling this method.
        ''' </summary>
        Public Function GetSystemTime(request As GetSystemTime.Request) As GetSystemTime.Response Implements IUtilityService.GetSystemTime
            Return Me.Execute(Of GetSystemTime.Request, GetSystemTime.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' Convenience overload that returns the time alone. Like GetSystemDate, it sends an empty
        ''' request and reads ResponseData without a null check.
        ''' </summary>
        Public Function GetSystemTime() As TimeSpan
            ' As in the parameterless GetSystemDate, the request goes out with its default
            ' contents and no fields set. This overload has no Implements clause either.
            Dim request As New GetSystemTime.Request
            Dim response As GetSystemTime.Response = Nothing

            ' Overload resolution picks the Request overload, so the name forwarded is
            ' "GetSystemTime", the name both overloads share.
            response = Me.GetSystemTime(request)

            ' The value comes back unchanged. For example, a SystemTime of 14 hours 30 minutes is
            ' returned as a TimeSpan whose TotalMinutes is 14 × 60 + 30 = 870.
            Return response.ResponseData.SystemTime
        End Function

        ''' <summary>
        ''' Whatever the response carries is returned inside LoadServerData.Response. None of it is
        ''' stored on the proxy, so a later call fetches it again.
        ''' </summary>
        Public Function LoadServerData(request As LoadServerData.Request) As LoadServerData.Response Implements IUtilityService.LoadServerData
            Return Me.Execute(Of LoadServerData.Request, LoadServerData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Verification happens behind Execute. The proxy does not inspect the response, so callers
        ''' read the outcome from VerifyAddress.Response themselves.
        ''' </summary>
        Public Function VerifyAddress(request As VerifyAddress.Request) As VerifyAddress.Response Implements IUtilityService.VerifyAddress
            Return Me.Execute(Of VerifyAddress.Request, VerifyAddress.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' GetCurrentMethod returns the declared casing, with the capital S and C, so
        ''' "AgencyTaxCodeSCLookup" is the exact text sent to GetBusinessObject.
        ''' </summary>
        Public Function AgencyTaxCodeSCLookup(request As AgencyTaxCodeSCLookup.Request) As AgencyTaxCodeSCLookup.Response Implements IUtilityService.AgencyTaxCodeSCLookup
            Return Me.Execute(Of AgencyTaxCodeSCLookup.Request, AgencyTaxCodeSCLookup.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Reading error log records is independent of LogException and CreateErrorLog in this
        ''' class. No state is shared between them here, and each call is a separate Execute.
        ''' </summary>
        Public Function LoadErrorLogRecords(request As LoadErrorLogRecords.Request) As LoadErrorLogRecords.Response Implements IUtilityService.LoadErrorLogRecords
            Return Me.Execute(Of LoadErrorLogRecords.Request, LoadErrorLogRecords.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The name "GetGenericProcessStatus" is forwarded unchanged. The proxy does not poll or
        ''' repeat the call, so one call returns one status snapshot.
        ''' </summary>
        Public Function GetGenericProcessStatus(request As GetGenericProcessStatus.Request) As GetGenericProcessStatus.Response Implements IUtilityService.GetGenericProcessStatus
            Return Me.Execute(Of GetGenericProcessStatus.Request, GetGenericProcessStatus.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The proxy neither raises nor catches anything itself. Whatever outcome Execute produces
        ''' for this request, whether a return or an exception, reaches the caller unchanged.
        ''' </summary>
        Public Function GenerateTestError(request As GenerateTestError.Request) As GenerateTestError.Response Implements IUtilityService.GenerateTestError
            Return Me.Execute(Of GenerateTestError.Request, GenerateTestError.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The literal and the declared name agree as the code stands, so this member behaves the
        ''' same as the members that use GetCurrentMethod. The literal also avoids the per-call
        ''' reflection lookup.
        ''' </summary>
        Public Function LogException(request As LogException.Request) As LogException.Response Implements IUtilityService.LogException
            ' Here the name is a literal instead of GetCurrentMethod. Renaming this method leaves
            ' "LogException" unchanged, so the literal must be edited by hand to keep it equal to
            ' the member name.
            Return Me.Execute(Of LogException.Request, LogException.Response)(request, "LogException")
        End Function

        ''' <summary>
        ''' The city, state, ZIP code and county values travel inside the request. The proxy
        ''' validates none of them before calling Execute.
        ''' </summary>
        Public Function ValidateCityStateZipCounty(request As ValidateCityStateZipCounty.Request) As ValidateCityStateZipCounty.Response Implements IUtilityService.ValidateCityStateZipCounty
            Return Me.Execute(Of ValidateCityStateZipCounty.Request, ValidateCityStateZipCounty.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The proxy does no de-duplication. Calling SendText twice with the same request calls
        ''' Execute twice.
        ''' </summary>
        Public Function SendText(request As SendText.Request) As SendText.Response Implements IUtilityService.SendText
            Return Me.Execute(Of SendText.Request, SendText.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' SendEmail is forwarded like SendText. Its Response is returned as is, and the proxy
        ''' checks no delivery status.
        ''' </summary>
        Public Function SendEmail(request As SendEmail.Request) As SendEmail.Response Implements IUtilityService.SendEmail
            Return Me.Execute(Of SendEmail.Request, SendEmail.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Saving goes through Execute with the name "SaveEndpoint". The saved data is not kept by
        ''' the proxy, so LoadEndpoints must be called to read it back.
        ''' </summary>
        Public Function SaveEndpoint(request As SaveEndpoint.Request) As SaveEndpoint.Response Implements IUtilityService.SaveEndpoint
            Return Me.Execute(Of SaveEndpoint.Request, SaveEndpoint.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' LoadEndpoints returns a fresh Response on every call, because this class holds no copy
        ''' of earlier results.
        ''' </summary>
        Public Function LoadEndpoints(request As LoadEndpoints.Request) As LoadEndpoints.Response Implements IUtilityService.LoadEndpoints
            Return Me.Execute(Of LoadEndpoints.Request, LoadEndpoints.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' SendPolicyNotification is a separate operation name from SendEmail and SendSystemEmail.
        ''' The proxy does not route one through another; each member forwards its own name.
        ''' </summary>
        Public Function SendPolicyNotification(request As SendPolicyNotification.Request) As SendPolicyNotification.Response Implements IUtilityService.SendPolicyNotification
            Return Me.Execute(Of SendPolicyNotification.Request, SendPolicyNotification.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The name sent is "SendSystemEmail". Like the other send members, a repeated call calls
        ''' Execute again.
        ''' </summary>
        Public Function SendSystemEmail(request As SendSystemEmail.Request) As SendSystemEmail.Response Implements IUtilityService.SendSystemEmail
            Return Me.Execute(Of SendSystemEmail.Request, SendSystemEmail.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' LoadSystemEmailKey and SaveSystemEmailKey are independent calls. The proxy keeps no key
        ''' value between them.
        ''' </summary>
        Public Function LoadSystemEmailKey(request As LoadSystemEmailKey.Request) As LoadSystemEmailKey.Response Implements IUtilityService.LoadSystemEmailKey
            Return Me.Execute(Of LoadSystemEmailKey.Request, LoadSystemEmailKey.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Whatever the request carries is forwarded to Execute without being inspected or logged
        ''' by the proxy.
        ''' </summary>
        Public Function SaveSystemEmailKey(request As SaveSystemEmailKey.Request) As SaveSystemEmailKey.Response Implements IUtilityService.SaveSystemEmailKey
            Return Me.Execute(Of SaveSystemEmailKey.Request, SaveSystemEmailKey.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' ProcessMigration, CountProcessedRecords, CountRemainingRecordsToProcess,
        ''' IsMigrationProcessRunning and UpdateMigrationProcess are five separate Execute calls.
        ''' The proxy holds no state linking them, so any order they must run in is kept by the
        ''' caller.
        ''' </summary>
        Public Function ProcessMigration(request As ProcessMigration.Request) As ProcessMigration.Response Implements IUtilityService.ProcessMigration
            Return Me.Execute(Of ProcessMigration.Request, ProcessMigration.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Each count is fetched on demand. Two calls made at different times can return different
        ''' numbers, because nothing is cached here.
        ''' </summary>
        Public Function CountProcessedRecords(request As CountProcessedRecords.Request) As CountProcessedRecords.Response Implements IUtilityService.CountProcessedRecords
            Return Me.Execute(Of CountProcessedRecords.Request, CountProcessedRecords.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' As with CountProcessedRecords, the number comes back inside the Response, and the proxy
        ''' does not combine it with any other count.
        ''' </summary>
        Public Function CountRemainingRecordsToProcess(request As CountRemainingRecordsToProcess.Request) As CountRemainingRecordsToProcess.Response Implements IUtilityService.CountRemainingRecordsToProcess
            Return Me.Execute(Of CountRemainingRecordsToProcess.Request, CountRemainingRecordsToProcess.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The running flag is read at the time of the call and is not held on the proxy. A caller
        ''' that acts on it later is acting on that earlier reading.
        ''' </summary>
        Public Function IsMigrationProcessRunning(request As IsMigrationProcessRunning.Request) As IsMigrationProcessRunning.Response Implements IUtilityService.IsMigrationProcessRunning
            Return Me.Execute(Of IsMigrationProcessRunning.Request, IsMigrationProcessRunning.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' UpdateMigrationProcess is forwarded like the other migration members. The proxy adds no
        ''' locking around it.
        ''' </summary>
        Public Function UpdateMigrationProcess(request As UpdateMigrationProcess.Request) As UpdateMigrationProcess.Response Implements IUtilityService.UpdateMigrationProcess
            Return Me.Execute(Of UpdateMigrationProcess.Request, UpdateMigrationProcess.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The literal members that follow skip the reflection lookup that GetCurrentMethod does on
        ''' every call. Their correctness rests entirely on each literal matching its declaration
        ''' character for character.
        ''' </summary>
        Public Function AddChangeLogRecord(request As AddChangeLogRecord.Request) As AddChangeLogRecord.Response Implements IUtilityService.AddChangeLogRecord
            ' Literal method name: it must be kept equal to the member name by hand, because a
            ' rename does not update it. The same applies to every following member that passes a
            ' string literal.
            Return Me.Execute(Of AddChangeLogRecord.Request, AddChangeLogRecord.Response)(request, "AddChangeLogRecord")
        End Function

        ''' <summary>
        ''' VB identifiers are case-insensitive, so a literal typed with different casing would
        ''' still sit beside a valid declaration. It would, however, send different text to
        ''' GetBusinessObject.
        ''' </summary>
        Public Function GetCacheMonitorEditions(request As GetCacheMonitorEditions.Request) As GetCacheMonitorEditions.Response Implements IUtilityService.GetCacheMonitorEditions
            Return Me.Execute(Of GetCacheMonitorEditions.Request, GetCacheMonitorEditions.Response)(request, "GetCacheMonitorEditions")
        End Function
        ''' <summary>
        ''' CreateErrorLog is its own operation name, distinct from LogException. The two are not
        ''' combined in the proxy.
        ''' </summary>
        Public Function CreateErrorLog(request As CreateErrorLog.Request) As CreateErrorLog.Response Implements IUtilityService.CreateErrorLog
            Return Me.Execute(Of CreateErrorLog.Request, CreateErrorLog.Response)(request, "CreateErrorLog")
        End Function
        ''' <summary>
        ''' The four spreadsheet members are independent calls. The proxy holds no loaded
        ''' spreadsheet, so a delete acts only on what its request identifies.
        ''' </summary>
        Public Function DeleteSpreadsheet(request As DeleteSpreadsheet.Request) As DeleteSpreadsheet.Response Implements IUtilityService.DeleteSpreadsheet
            Return Me.Execute(Of DeleteSpreadsheet.Request, DeleteSpreadsheet.Response)(request, "DeleteSpreadsheet")
        End Function
        ''' <summary>
        ''' The loaded spreadsheet is returned inside the Response and is not kept on the proxy for
        ''' a later SaveSpreadsheet.
        ''' </summary>
        Public Function LoadSpreadsheet(request As LoadSpreadsheet.Request) As LoadSpreadsheet.Response Implements IUtilityService.LoadSpreadsheet
            Return Me.Execute(Of LoadSpreadsheet.Request, LoadSpreadsheet.Response)(request, "LoadSpreadsheet")
        End Function
        ''' <summary>
        ''' A save sends only what its own request carries. Nothing from an earlier LoadSpreadsheet
        ''' call is added by the proxy.
        ''' </summary>
        Public Function SaveSpreadsheet(request As SaveSpreadsheet.Request) As SaveSpreadsheet.Response Implements IUtilityService.SaveSpreadsheet
            Return Me.Execute(Of SaveSpreadsheet.Request, SaveSpreadsheet.Response)(request, "SaveSpreadsheet")
        End Function
        ''' <summary>
        ''' The literal "LoadSpreadsheetTemplates" differs from "LoadSpreadsheet", so
        ''' GetBusinessObject sees two distinct names even though the two bodies match.
        ''' </summary>
        Public Function LoadSpreadsheetTemplates(request As LoadSpreadsheetTemplates.Request) As LoadSpreadsheetTemplates.Response Implements IUtilityService.LoadSpreadsheetTemplates
            Return Me.Execute(Of LoadSpreadsheetTemplates.Request, LoadSpreadsheetTemplates.Response)(request, "LoadSpreadsheetTemplates")
        End Function
        ''' <summary>
        ''' Change log records are read through Execute. AddChangeLogRecord writes them through a
        ''' separate call with no shared state here.
        ''' </summary>
        Public Function LoadChangeLogRecords(request As LoadChangeLogRecords.Request) As LoadChangeLogRecords.Response Implements IUtilityService.LoadChangeLogRecords
            Return Me.Execute(Of LoadChangeLogRecords.Request, LoadChangeLogRecords.Response)(request, "LoadChangeLogRecords")
        End Function
        ''' <summary>
        ''' The list of types comes back inside the Response, and no copy is kept on the proxy
        ''' between calls.
        ''' </summary>
        Public Function LoadChangeLogTypes(request As LoadChangeLogTypes.Request) As LoadChangeLogTypes.Response Implements IUtilityService.LoadChangeLogTypes
            Return Me.Execute(Of LoadChangeLogTypes.Request, LoadChangeLogTypes.Response)(request, "LoadChangeLogTypes")
        End Function
        ''' <summary>
        ''' This is the last synchronous member. Like the others, it returns exactly what Execute
        ''' returns.
        ''' </summary>
        Public Function LoadPhoneCarriers(request As LoadPhoneCarriers.Request) As LoadPhoneCarriers.Response Implements IUtilityService.LoadPhoneCarriers
            Return Me.Execute(Of LoadPhoneCarriers.Request, LoadPhoneCarriers.Response)(request, "LoadPhoneCarriers")
        End Function

        ' The contract's Begin/End pairs: not offered by this proxy, as in the other proxies.
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLookupGeoInfo(request As LookupGeoInfo.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginLookupGeoInfo
            ' Any call that reaches this method, for example through an IUtilityService reference,
            ' throws NotImplementedException before its arguments are used. The callback is never
            ' invoked.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' EditorBrowsable Never only hides the member from editor completion lists. It still
        ''' compiles and can still be called.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLookupGeoInfo(e As IAsyncResult) As LookupGeoInfo.Response Implements IUtilityService.EndLookupGeoInfo
            ' No valid IAsyncResult from this proxy can ever reach this End method, because the
            ' matching Begin throws instead of returning one.
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginTaxCodeFilterLookup(request As TaxCodeFilterLookup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginTaxCodeFilterLookup
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndTaxCodeFilterLookup(e As IAsyncResult) As TaxCodeFilterLookup.Response Implements IUtilityService.EndTaxCodeFilterLookup
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginAddTaxCodeToLocation(request As AddTaxCodeToLocation.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginAddTaxCodeToLocation
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndAddTaxCodeToLocation(e As IAsyncResult) As AddTaxCodeToLocation.Response Implements IUtilityService.EndAddTaxCodeToLocation
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginTaxCodeLookupWithParse(request As TaxCodeLookupWithParse.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginTaxCodeLookupWithParse
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndTaxCodeLookupWithParse(e As IAsyncResult) As TaxCodeLookupWithParse.Response Implements IUtilityService.EndTaxCodeLookupWithParse
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginParseAddress(request As ParseAddress.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginParseAddress
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndParseAddress(e As IAsyncResult) As ParseAddress.Response Implements IUtilityService.EndParseAddress
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginTaxCodeLookup(request As TaxCodeLookup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginTaxCodeLookup
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndTaxCodeLookup(e As IAsyncResult) As TaxCodeLookup.Response Implements IUtilityService.EndTaxCodeLookup
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginTaxCodeLookupExtended(request As TaxCodeLookupExtended.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginTaxCodeLookupExtended
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndTaxCodeLookupExtended(e As IAsyncResult) As TaxCodeLookupExtended.Response Implements IUtilityService.EndTaxCodeLookupExtended
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetProximityTypes(request As GetProximityTypes.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginGetProximityTypes
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetProximityTypes(e As IAsyncResult) As GetProximityTypes.Response Implements IUtilityService.EndGetProximityTypes
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetWindPools(request As GetWindPools.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginGetWindPools
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetWindPools(e As IAsyncResult) As GetWindPools.Response Implements IUtilityService.EndGetWindPools
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetUserOverrideEnables(request As GetUserOverrideEnables.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginGetUserOverrideEnables
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetUserOverrideEnables(e As IAsyncResult) As GetUserOverrideEnables.Response Implements IUtilityService.EndGetUserOverrideEnables
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetServerName(request As GetServerName.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginGetServerName
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetServerName(e As IAsyncResult) As GetServerName.Response Implements IUtilityService.EndGetServerName
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Like the other pairs, these throw. The server date is available only through the
        ''' synchronous GetSystemDate overloads.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetSystemDate(request As GetSystemDate.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginGetSystemDate
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetSystemDate(e As IAsyncResult) As GetSystemDate.Response Implements IUtilityService.EndGetSystemDate
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The asynchronous form of SetSystemDate throws as well. Setting the date goes through the
        ''' Request overload or the string overload.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSetSystemDate(request As SetSystemDate.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginSetSystemDate
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSetSystemDate(e As IAsyncResult) As SetSystemDate.Response Implements IUtilityService.EndSetSystemDate
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Reading the time asynchronously throws. Callers use the synchronous GetSystemTime
        ''' overloads instead.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetSystemTime(request As GetSystemTime.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginGetSystemTime
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetSystemTime(e As IAsyncResult) As GetSystemTime.Response Implements IUtilityService.EndGetSystemTime
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadServerData(request As LoadServerData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginLoadServerData
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadServerData(e As IAsyncResult) As LoadServerData.Response Implements IUtilityService.EndLoadServerData
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginVerifyAddress(request As VerifyAddress.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginVerifyAddress
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndVerifyAddress(e As IAsyncResult) As VerifyAddress.Response Implements IUtilityService.EndVerifyAddress
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginAgencyTaxCodeSCLookup(request As AgencyTaxCodeSCLookup.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginAgencyTaxCodeSCLookup
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndAgencyTaxCodeSCLookup(e As IAsyncResult) As AgencyTaxCodeSCLookup.Response Implements IUtilityService.EndAgencyTaxCodeSCLookup
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadErrorLogRecords(request As LoadErrorLogRecords.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginLoadErrorLogRecords
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadErrorLogRecords(e As IAsyncResult) As LoadErrorLogRecords.Response Implements IUtilityService.EndLoadErrorLogRecords
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGetGenericProcessStatus(request As GetGenericProcessStatus.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginGetGenericProcessStatus
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGetGenericProcessStatus(e As IAsyncResult) As GetGenericProcessStatus.Response Implements IUtilityService.EndGetGenericProcessStatus
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginGenerateTestError(request As GenerateTestError.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginGenerateTestError
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndGenerateTestError(e As IAsyncResult) As GenerateTestError.Response Implements IUtilityService.EndGenerateTestError
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' BeginLogException throws like every Begin method here, so exceptions can be logged only
        ''' through the synchronous LogException.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLogException(request As LogException.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginLogException
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLogException(e As IAsyncResult) As LogException.Response Implements IUtilityService.EndLogException
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginValidateCityStateZipCounty(request As ValidateCityStateZipCounty.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginValidateCityStateZipCounty
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndValidateCityStateZipCounty(e As IAsyncResult) As ValidateCityStateZipCounty.Response Implements IUtilityService.EndValidateCityStateZipCounty
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSendText(request As SendText.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginSendText
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSendText(e As IAsyncResult) As SendText.Response Implements IUtilityService.EndSendText
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSendEmail(request As SendEmail.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginSendEmail
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSendEmail(e As IAsyncResult) As SendEmail.Response Implements IUtilityService.EndSendEmail
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSendSystemEmail(request As SendSystemEmail.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginSendSystemEmail
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSendSystemEmail(e As IAsyncResult) As SendSystemEmail.Response Implements IUtilityService.EndSendSystemEmail
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSaveEndpoint(request As SaveEndpoint.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginSaveEndpoint
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveEndpoint(e As IAsyncResult) As SaveEndpoint.Response Implements IUtilityService.EndSaveEndpoint
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadEndpoints(request As LoadEndpoints.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginLoadEndpoints
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadEndpoints(e As IAsyncResult) As LoadEndpoints.Response Implements IUtilityService.EndLoadEndpoints
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSendPolicyNotification(request As SendPolicyNotification.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginSendPolicyNotification
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSendPolicyNotification(e As IAsyncResult) As SendPolicyNotification.Response Implements IUtilityService.EndSendPolicyNotification
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginLoadSystemEmailKey(request As LoadSystemEmailKey.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginLoadSystemEmailKey
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadSystemEmailKey(e As IAsyncResult) As LoadSystemEmailKey.Response Implements IUtilityService.EndLoadSystemEmailKey
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginSaveSystemEmailKey(request As SaveSystemEmailKey.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginSaveSystemEmailKey
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndSaveSystemEmailKey(e As IAsyncResult) As SaveSystemEmailKey.Response Implements IUtilityService.EndSaveSystemEmailKey
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginProcessMigration(request As ProcessMigration.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginProcessMigration
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndProcessMigration(e As IAsyncResult) As ProcessMigration.Response Implements IUtilityService.EndProcessMigration
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginCountProcessedRecords(request As CountProcessedRecords.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginCountProcessedRecords
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndCountProcessedRecords(e As IAsyncResult) As CountProcessedRecords.Response Implements IUtilityService.EndCountProcessedRecords
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginCountRemainingRecordsToProcess(request As CountRemainingRecordsToProcess.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginCountRemainingRecordsToProcess
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndCountRemainingRecordsToProcess(e As IAsyncResult) As CountRemainingRecordsToProcess.Response Implements IUtilityService.EndCountRemainingRecordsToProcess
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginIsMigrationProcessRunning(request As IsMigrationProcessRunning.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginIsMigrationProcessRunning
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndIsMigrationProcessRunning(e As IAsyncResult) As IsMigrationProcessRunning.Response Implements IUtilityService.EndIsMigrationProcessRunning
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Each Begin/End pair in this class keeps the same shape: both members carry the attribute
        ''' and throw at once, and any further pair would be written the same way.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginUpdateMigrationProcess(request As UpdateMigrationProcess.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IUtilityService.BeginUpdateMigrationProcess
            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndUpdateMigrationProcess(e As IAsyncResult) As UpdateMigrationProcess.Response Implements IUtilityService.EndUpdateMigrationProcess
            Throw New NotImplementedException()
        End Function
    End Class

End Namespace
