Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.UtilityService

Namespace Global.Diamond.Common.Services.Interfaces


    ''' <summary>
    ''' specifies we are using a data contract
    ''' </summary>
    <ServiceContract(), DataContractFormat()> _
    Public Interface IUtilityService
        Inherits IServiceBaseWithIDisposable

#Region " Lookup Geo-Info "
        ''' <summary>
        ''' WCF takes the operation name from this method. LookupGeoInfo and the Begin/End pair
        ''' below therefore form one operation with one action on the wire. Renaming only one of
        ''' them turns them into separate operations. Each operation takes a single Request and
        ''' returns a single Response, so adding a parameter changes the message shape for every
        ''' client.
        ''' </summary>
        <OperationContract()> _
        Function LookupGeoInfo(ByVal request As LookupGeoInfo.Request) As LookupGeoInfo.Response

        ''' <summary>
        ''' AsyncPattern makes WCF drop the Begin prefix and treat this as the asynchronous form of
        ''' LookupGeoInfo. Its request and response types must match the synchronous method, or
        ''' building the contract description throws. The last two parameters must stay an
        ''' AsyncCallback followed by a state object.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLookupGeoInfo(request As LookupGeoInfo.Request, callback As System.AsyncCallback, ByVal [object] As System.Object) As System.IAsyncResult

        ''' <summary>
        ''' The End method must carry no OperationContract attribute, because WCF finds it by name.
        ''' It takes the IAsyncResult returned by BeginLookupGeoInfo. On the client, a fault raised
        ''' by the call is thrown here rather than from Begin.
        ''' </summary>
        Function EndLookupGeoInfo(ByVal e As System.IAsyncResult) As LookupGeoInfo.Response
#End Region

#Region " Filtering Tax Codes "
        ''' <summary>
        ''' TaxCodeFilterLookup has no summary of its own. ServiceContract sets no Name or
        ''' Namespace, so the contract is named after the interface. The default Action for this
        ''' operation is built from that contract name and the method name, so renaming the method
        ''' changes the Action that every client sends and expects back.
        ''' </summary>
        <OperationContract()> _
        Function TaxCodeFilterLookup(ByVal request As TaxCodeFilterLookup.Request) As TaxCodeFilterLookup.Response

        ''' <summary>
        ''' AsyncCallback, Object and IAsyncResult are unqualified here, while the other Begin
        ''' methods write System.AsyncCallback and System.IAsyncResult. They name the same types, so
        ''' this Begin still pairs with TaxCodeFilterLookup. The escaped [object] parameter and the
        ''' callback must stay the last two parameters.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
        Function BeginTaxCodeFilterLookup(ByVal request As TaxCodeFilterLookup.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' The End method takes only the IAsyncResult because the synchronous form has no ByRef
        ''' parameters. If a ByRef parameter were ever added to TaxCodeFilterLookup, a matching
        ''' ByRef parameter would have to be added here before the IAsyncResult for WCF to accept
        ''' the pair.
        ''' </summary>
        Function EndTaxCodeFilterLookup(ByVal e As System.IAsyncResult) As TaxCodeFilterLookup.Response

#End Region


#Region " Geo-Tax AddTaxCodeToLocation "
        ''' <summary>
        ''' DataContractFormat on the interface applies to every operation, this one included.
        ''' AddTaxCodeToLocation.Request and AddTaxCodeToLocation.Response therefore go through the
        ''' data contract serializer rather than XmlSerializer, and any member the wire should carry
        ''' must be visible to that serializer.
        ''' </summary>
        <OperationContract()> _
        Function AddTaxCodeToLocation(ByVal request As AddTaxCodeToLocation.Request) As AddTaxCodeToLocation.Response

        ''' <summary>
        ''' The [object] parameter is the caller's state and comes back as AsyncState on the
        ''' returned IAsyncResult. The brackets only escape the Object keyword.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginAddTaxCodeToLocation(request As AddTaxCodeToLocation.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        ''' <summary>
        ''' The parameter is typed only as IAsyncResult, so nothing in the signature ties it to
        ''' BeginAddTaxCodeToLocation. Callers must pass back the exact object that Begin returned,
        ''' and must call End once per Begin to collect the response or the fault.
        ''' </summary>
        Function EndAddTaxCodeToLocation(ByVal e As System.IAsyncResult) As AddTaxCodeToLocation.Response
#End Region

#Region " Tax Code Lookup with Parse "
        ''' <summary>
        ''' This is one of several tax-code operations in the contract, alongside
        ''' TaxCodeFilterLookup, TaxCodeLookup, TaxCodeLookupExtended and AgencyTaxCodeSCLookup.
        ''' Each one has its own Request and Response types, so any one of their message shapes can
        ''' change without touching the others.
        ''' </summary>
        <OperationContract()> _
        Function TaxCodeLookupWithParse(ByVal request As TaxCodeLookupWithParse.Request) As TaxCodeLookupWithParse.Response

        ''' <summary>
        ''' Parameters here are written without ByVal, unlike the synchronous method. VB passes by
        ''' value either way, so the two signatures still match.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginTaxCodeLookupWithParse(request As TaxCodeLookupWithParse.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndTaxCodeLookupWithParse(ByVal e As System.IAsyncResult) As TaxCodeLookupWithParse.Response
#End Region

#Region " Parse Address "
        ''' <summary>
        ''' WCF does not allow two operations with the same name in one contract unless
        ''' OperationContract sets a distinct Name. A second ParseAddress that took a different
        ''' request type would fail when the contract description is built, instead of acting as a
        ''' VB overload.
        ''' </summary>
        <OperationContract()> _
        Function ParseAddress(ByVal request As ParseAddress.Request) As ParseAddress.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginParseAddress(request As ParseAddress.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndParseAddress(ByVal e As System.IAsyncResult) As ParseAddress.Response
#End Region

#Region " Simple Tax Code Lookup "
        ''' <summary>
        ''' The contract fixes only the message types. What a client actually sends and receives for
        ''' TaxCodeLookup is whatever TaxCodeLookup.Request and TaxCodeLookup.Response serialize to,
        ''' so changing the fields on those classes changes the wire format even though this line
        ''' stays the same.
        ''' </summary>
        <OperationContract()> _
        Function TaxCodeLookup(ByVal request As TaxCodeLookup.Request) As TaxCodeLookup.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginTaxCodeLookup(request As TaxCodeLookup.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndTaxCodeLookup(ByVal e As System.IAsyncResult) As TaxCodeLookup.Response
#End Region

#Region " Extended Tax Code Lookup "
        <OperationContract()> _
        Function TaxCodeLookupExtended(ByVal request As TaxCodeLookupExtended.Request) As TaxCodeLookupExtended.Response

        ''' <summary>
        ''' WCF pairs a Begin/End method with a synchronous one by the full name left after removing
        ''' Begin. This method therefore pairs only with TaxCodeLookupExtended, never with
        ''' TaxCodeLookup, even though one name is a prefix of the other.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginTaxCodeLookupExtended(request As TaxCodeLookupExtended.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndTaxCodeLookupExtended(ByVal e As System.IAsyncResult) As TaxCodeLookupExtended.Response
#End Region

#Region " Get Proximity Types "
        ''' <summary>
        ''' Like every member of this interface, GetProximityTypes, GetWindPools and
        ''' GetUserOverrideEnables must each be implemented by any class that implements
        ''' IUtilityService. That means three methods per operation here, even if the Begin/End pair
        ''' only wraps the synchronous call.
        ''' </summary>
        <OperationContract()> _
        Function GetProximityTypes(ByVal request As GetProximityTypes.Request) As GetProximityTypes.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetProximityTypes(request As GetProximityTypes.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetProximityTypes(ByVal e As System.IAsyncResult) As GetProximityTypes.Response
#End Region

#Region " Get Wind Pools "
        <OperationContract()> _
        Function GetWindPools(ByVal request As GetWindPools.Request) As GetWindPools.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetWindPools(request As GetWindPools.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetWindPools(ByVal e As System.IAsyncResult) As GetWindPools.Response
#End Region

#Region " Get User Override Enables "
        <OperationContract()> _
        Function GetUserOverrideEnables(ByVal request As GetUserOverrideEnables.Request) As GetUserOverrideEnables.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetUserOverrideEnables(request As GetUserOverrideEnables.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetUserOverrideEnables(ByVal e As System.IAsyncResult) As GetUserOverrideEnables.Response
#End Region

#Region " Get Server Name "
        ''' <summary>
        ''' A client channel created from this interface can call either GetServerName or
        ''' BeginGetServerName followed by EndGetServerName. Both forms send the same request
        ''' message and receive the same reply, so the service cannot tell which one the caller
        ''' used.
        ''' </summary>
        <OperationContract()> _
        Function GetServerName(ByVal request As GetServerName.Request) As GetServerName.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetServerName(request As GetServerName.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetServerName(ByVal e As System.IAsyncResult) As GetServerName.Response
#End Region

#Region " Get system date "
        <OperationContract()> _
        Function GetSystemDate(ByVal request As GetSystemDate.Request) As GetSystemDate.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetSystemDate(request As GetSystemDate.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetSystemDate(ByVal e As System.IAsyncResult) As GetSystemDate.Response
#End Region

#Region " Set system date "
        ''' <summary>
        ''' SetSystemDate is request/reply like every operation here, because IsOneWay is not set.
        ''' The caller therefore waits for a SetSystemDate.Response or a fault, rather than
        ''' returning as soon as the message is sent.
        ''' </summary>
        <OperationContract()> _
        Function SetSystemDate(ByVal request As SetSystemDate.Request) As SetSystemDate.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSetSystemDate(request As SetSystemDate.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndSetSystemDate(ByVal e As System.IAsyncResult) As SetSystemDate.Response
#End Region

#Region " Get System Time "
        ''' <summary>
        ''' GetSystemTime is a separate operation from GetSystemDate, with its own messages. A
        ''' caller that needs both values makes two round trips, and the contract does not guarantee
        ''' that the two replies were read at the same moment.
        ''' </summary>
        <OperationContract()> _
        Function GetSystemTime(ByVal request As GetSystemTime.Request) As GetSystemTime.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetSystemTime(request As GetSystemTime.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetSystemTime(ByVal e As System.IAsyncResult) As GetSystemTime.Response
#End Region

#Region " Load Server Data "
        <OperationContract()> _
        Function LoadServerData(ByVal request As LoadServerData.Request) As LoadServerData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadServerData(request As LoadServerData.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndLoadServerData(ByVal e As System.IAsyncResult) As LoadServerData.Response
#End Region

#Region " Verify Address "
        <OperationContract()> _
        Function VerifyAddress(ByVal request As VerifyAddress.Request) As VerifyAddress.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginVerifyAddress(request As VerifyAddress.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndVerifyAddress(ByVal e As System.IAsyncResult) As VerifyAddress.Response

#End Region

#Region " Agency Tax Code SC Lookup "
        <OperationContract()> _
        Function AgencyTaxCodeSCLookup(ByVal request As AgencyTaxCodeSCLookup.Request) As AgencyTaxCodeSCLookup.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginAgencyTaxCodeSCLookup(request As AgencyTaxCodeSCLookup.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndAgencyTaxCodeSCLookup(ByVal e As System.IAsyncResult) As AgencyTaxCodeSCLookup.Response

#End Region

#Region " Load Error Log Records "
        ''' <summary>
        ''' Error-log operations are split across this interface. LoadErrorLogRecords and
        ''' LogException have Begin/End forms, while CreateErrorLog further down is declared only
        ''' synchronously, so only the first two can be called through the Begin/End pattern on this
        ''' interface.
        ''' </summary>
        <OperationContract()> _
        Function LoadErrorLogRecords(ByVal request As LoadErrorLogRecords.Request) As LoadErrorLogRecords.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadErrorLogRecords(request As LoadErrorLogRecords.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndLoadErrorLogRecords(ByVal e As System.IAsyncResult) As LoadErrorLogRecords.Response

#End Region

#Region "Get Generic Process Status"
        ''' <summary>
        ''' Get Generic Process Status
        ''' </summary>
        <OperationContract()> _
        Function GetGenericProcessStatus(ByVal request As GetGenericProcessStatus.Request) As GetGenericProcessStatus.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetGenericProcessStatus(request As GetGenericProcessStatus.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetGenericProcessStatus(ByVal e As System.IAsyncResult) As GetGenericProcessStatus.Response
#End Region

#Region "Generate Test Error"
        ''' <summary>
        ''' Generate Test Error
        ''' </summary>
        <OperationContract()> _
        Function GenerateTestError(ByVal request As GenerateTestError.Request) As GenerateTestError.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGenerateTestError(request As GenerateTestError.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGenerateTestError(ByVal e As System.IAsyncResult) As GenerateTestError.Response
#End Region

#Region "Log Exception"
        ''' <summary>
        ''' LogException
        ''' </summary>
        <OperationContract()> _
        Function LogException(ByVal request As LogException.Request) As LogException.Response

        ''' <summary>
        ''' The Begin/End pair for LogException still returns a LogException.Response, so a caller
        ''' that only wants to record an exception still receives a reply or a fault through
        ''' EndLogException.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLogException(request As LogException.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndLogException(ByVal e As System.IAsyncResult) As LogException.Response
#End Region

#Region " Validate City State Zip County "
        <OperationContract()> _
        Function ValidateCityStateZipCounty(ByVal request As ValidateCityStateZipCounty.Request) As ValidateCityStateZipCounty.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginValidateCityStateZipCounty(request As ValidateCityStateZipCounty.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndValidateCityStateZipCounty(ByVal e As System.IAsyncResult) As ValidateCityStateZipCounty.Response
#End Region

#Region " Send Text "
        <OperationContract()> _
        Function SendText(ByVal request As SendText.Request) As SendText.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSendText(request As SendText.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndSendText(ByVal e As System.IAsyncResult) As SendText.Response
#End Region

#Region " Send Email "
        ''' <summary>
        ''' SendEmail and SendSystemEmail are separate operations with distinct Request types, and
        ''' SendText is a third. Because the contract does not relate them, a change to one message
        ''' type leaves the wire format of the others unchanged.
        ''' </summary>
        <OperationContract()> _
        Function SendEmail(ByVal request As SendEmail.Request) As SendEmail.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSendEmail(request As SendEmail.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndSendEmail(ByVal e As System.IAsyncResult) As SendEmail.Response
#End Region

#Region " Send System Email "
        <OperationContract()> _
        Function SendSystemEmail(ByVal request As SendSystemEmail.Request) As SendSystemEmail.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSendSystemEmail(request As SendSystemEmail.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndSendSystemEmail(ByVal e As System.IAsyncResult) As SendSystemEmail.Response
#End Region

#Region " Save Endpoint "
        ''' <summary>
        ''' SaveEndpoint and LoadEndpoints are independent operations. Nothing in the contract makes
        ''' a LoadEndpoints call see a preceding SaveEndpoint, beyond the order in which the caller
        ''' makes the calls.
        ''' </summary>
        <OperationContract()> _
        Function SaveEndpoint(ByVal request As SaveEndpoint.Request) As SaveEndpoint.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveEndpoint(request As SaveEndpoint.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndSaveEndpoint(ByVal e As System.IAsyncResult) As SaveEndpoint.Response
#End Region

#Region " Load Endpoints "
        <OperationContract()> _
        Function LoadEndpoints(ByVal request As LoadEndpoints.Request) As LoadEndpoints.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadEndpoints(request As LoadEndpoints.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndLoadEndpoints(ByVal e As System.IAsyncResult) As LoadEndpoints.Response
#End Region
#Region " Send Policy Notification "
        <OperationContract()> _
        Function SendPolicyNotification(ByVal request As SendPolicyNotification.Request) As SendPolicyNotification.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginSendPolicyNotification(request As SendPolicyNotification.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndSendPolicyNotification(ByVal e As System.IAsyncResult) As SendPolicyNotification.Response
#End Region

#Region " Get System Email Key "
        ''' <summary>
        ''' The region says Get, but the wire operation is LoadSystemEmailKey, because WCF takes the
        ''' name from the method and region labels never reach the contract. Its Begin and End
        ''' methods use the Load name too, so they pair correctly.
        ''' </summary>
        <OperationContract()> _
        Function LoadSystemEmailKey(ByVal request As LoadSystemEmailKey.Request) As LoadSystemEmailKey.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadSystemEmailKey(request As LoadSystemEmailKey.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndLoadSystemEmailKey(ByVal e As System.IAsyncResult) As LoadSystemEmailKey.Response
#End Region

#Region " Save System Email Key "
        ''' <summary>
        ''' SaveSystemEmailKey has its own Request and Response types, separate from
        ''' LoadSystemEmailKey. The Begin and End methods below pair with it by name.
        ''' </summary>
        <OperationContract()> _
        Function SaveSystemEmailKey(ByVal request As SaveSystemEmailKey.Request) As SaveSystemEmailKey.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveSystemEmailKey(request As SaveSystemEmailKey.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndSaveSystemEmailKey(ByVal e As System.IAsyncResult) As SaveSystemEmailKey.Response
#End Region

#Region " Migration Processing "
        ''' <summary>
        ''' All five migration operations use the same layout: a synchronous method, a Begin with
        ''' AsyncPattern, and an End found by name. A new migration operation needs the same three
        ''' methods, with OperationContract only on the first two.
        ''' </summary>
        <OperationContract()> _
        Function ProcessMigration(ByVal request As ProcessMigration.Request) As ProcessMigration.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessMigration(request As ProcessMigration.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndProcessMigration(ByVal e As System.IAsyncResult) As ProcessMigration.Response

        ''' <summary>
        ''' CountProcessedRecords and CountRemainingRecordsToProcess are separate request/reply
        ''' operations. The contract does not group them into one call, so a caller that wants both
        ''' counts makes two round trips.
        ''' </summary>
        <OperationContract()> _
        Function CountProcessedRecords(ByVal request As CountProcessedRecords.Request) As CountProcessedRecords.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginCountProcessedRecords(request As CountProcessedRecords.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndCountProcessedRecords(ByVal e As System.IAsyncResult) As CountProcessedRecords.Response

        <OperationContract()> _
        Function CountRemainingRecordsToProcess(ByVal request As CountRemainingRecordsToProcess.Request) As CountRemainingRecordsToProcess.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginCountRemainingRecordsToProcess(request As CountRemainingRecordsToProcess.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndCountRemainingRecordsToProcess(ByVal e As System.IAsyncResult) As CountRemainingRecordsToProcess.Response

        ''' <summary>
        ''' IsMigrationProcessRunning is request/reply like the rest, so each check costs a full
        ''' round trip. The contract offers no callback or duplex channel to report when the
        ''' migration state changes.
        ''' </summary>
        <OperationContract()> _
        Function IsMigrationProcessRunning(ByVal request As IsMigrationProcessRunning.Request) As IsMigrationProcessRunning.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginIsMigrationProcessRunning(request As IsMigrationProcessRunning.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndIsMigrationProcessRunning(ByVal e As System.IAsyncResult) As IsMigrationProcessRunning.Response

        ''' <summary>
        ''' UpdateMigrationProcess completes the migration group. Its Begin and End methods below
        ''' follow the shared layout, with OperationContract only on the synchronous and Begin
        ''' forms.
        ''' </summary>
        <OperationContract()> _
        Function UpdateMigrationProcess(ByVal request As UpdateMigrationProcess.Request) As UpdateMigrationProcess.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateMigrationProcess(request As UpdateMigrationProcess.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndUpdateMigrationProcess(ByVal e As System.IAsyncResult) As UpdateMigrationProcess.Response
#End Region

#Region " Change Log - Add "

        ''' <summary>
        ''' From here on, operations are declared synchronously only, so implementers need no
        ''' Begin/End methods for them. A pair added later must reuse this operation's name and
        ''' message types to map onto the same operation.
        ''' </summary>
        <OperationContract()> _
        Function AddChangeLogRecord(ByVal request As AddChangeLogRecord.Request) As AddChangeLogRecord.Response

#End Region

#Region " Microsoft Cache Monitor "

        ''' <summary>
        ''' No Begin/End pair is declared for GetCacheMonitorEditions, so this interface itself
        ''' offers only the blocking call for this operation.
        ''' </summary>
        <OperationContract()> _
        Function GetCacheMonitorEditions(ByVal request As GetCacheMonitorEditions.Request) As GetCacheMonitorEditions.Response

#End Region

#Region " Create Error Log "

        ''' <summary>
        ''' CreateErrorLog is declared only synchronously, unlike LogException above, even though
        ''' both concern error logging. They remain distinct operations with their own message
        ''' types.
        ''' </summary>
        <OperationContract()> _
        Function CreateErrorLog(ByVal request As CreateErrorLog.Request) As CreateErrorLog.Response

#End Region

#Region " Delete Spreadsheet "
        ''' <summary>
        ''' DeleteSpreadsheet, LoadSpreadsheet, SaveSpreadsheet and LoadSpreadsheetTemplates are
        ''' four separate operations, each with its own Request and Response pair, and none of them
        ''' has a Begin/End form in this interface.
        ''' </summary>
        <OperationContract()> _
        Function DeleteSpreadsheet(ByVal request As DeleteSpreadsheet.Request) As DeleteSpreadsheet.Response
#End Region

#Region " Load Spreadsheet "
        <OperationContract()> _
        Function LoadSpreadsheet(ByVal request As LoadSpreadsheet.Request) As LoadSpreadsheet.Response
#End Region

#Region "Save Spreadsheet"
        <OperationContract()> _
        Function SaveSpreadsheet(ByVal request As SaveSpreadsheet.Request) As SaveSpreadsheet.Response
#End Region

#Region " Load Spreadsheet Templates "
        <OperationContract()> _
        Function LoadSpreadsheetTemplates(ByVal request As LoadSpreadsheetTemplates.Request) As LoadSpreadsheetTemplates.Response
#End Region

#Region " Change log - Load Records "
        ''' <summary>
        ''' LoadChangeLogRecords reads change-log data, while AddChangeLogRecord and
        ''' LoadChangeLogTypes are separate operations. All three are synchronous only.
        ''' </summary>
        <OperationContract()> _
        Function LoadChangeLogRecords(ByVal request As LoadChangeLogRecords.Request) As LoadChangeLogRecords.Response


#End Region
#Region " Change Log - Load Types "
        ''' <summary>
        ''' This attribute has no trailing underscore. VB continues the line implicitly after an
        ''' attribute, so OperationContract still applies to LoadChangeLogTypes.
        ''' </summary>
        <OperationContract()>
        Function LoadChangeLogTypes(ByVal request As LoadChangeLogTypes.Request) As LoadChangeLogTypes.Response

#End Region


#Region "Text Message Carriers"
        ''' <summary>
        ''' Clients select an operation by its Action, which comes from the operation name, not from
        ''' its position in this interface. New operations can therefore be added anywhere in the
        ''' interface without moving the existing ones.
        ''' </summary>
        <OperationContract()> _
        Function LoadPhoneCarriers(ByVal request As LoadPhoneCarriers.Request) As LoadPhoneCarriers.Response
#End Region
    End Interface
End Namespace
