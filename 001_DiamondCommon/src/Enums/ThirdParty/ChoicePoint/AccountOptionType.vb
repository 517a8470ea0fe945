' Account-level options for a reporting vendor's products. Every member but NotAssigned carries
' three tags: the kind of value it holds, a Description label and a ProductTypeAttribute listing
' the ProductType values it belongs to. EnumMember fixes each serialized value to the member's
' number as text, while XmlType, XmlRoot and SoapType set the namespace the XML serializers use,
' and those serializers write member names. Boolean options hold a true or false setting, and
' VariableLengthCharacter ones hold free text. Some labels repeat, so only the product list tells
' those options apart.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace Enums.ThirdParty.ChoicePoint
''' <summary>
''' The contract name matches the type name, and the XML attributes below share one namespace with
''' the sibling CPFormat enum.
''' </summary>
<DataContract(Name:="AccountOptionType")>
<XmlType([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint")>  _
<XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint")>  _
<SoapType([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint")>  _
<Serializable()>  _
Public Enum AccountOptionType
    ''' <summary>
    ''' NotAssigned is zero, so an unset field of this type holds it; Browsable(False) hides it from
    ''' designer and property-grid lists, and it has no data type or product tag.
    ''' </summary>
    <EnumMember(Value:="0"), Browsable(False)> NotAssigned = 0
    ''' <summary>
    ''' Options 1 and 2 are MVR switches that let report values update the stored license type and
    ''' status.
    ''' </summary>
    <EnumMember(Value:="1"), DataTypeAttribute(DataType.Boolean), Description("Update Risk License Type from MVR Report"), ProductTypeAttribute(New ProductType() {ProductType.MVR})> UpdateRiskLicenseTypeFromMVRReport = 1
    <EnumMember(Value:="2"), DataTypeAttribute(DataType.Boolean), Description("Update Risk License Status from MVR Report"), ProductTypeAttribute(New ProductType() {ProductType.MVR})> UpdateRiskLicenseStatusFromMVRReport = 2
    ''' <summary>
    ''' Options 3 to 7 are free-text settings tagged for both CreditLocation and CreditVehicle in
    ''' one array; 3 to 6 apply to batch NCF orders.
    ''' </summary>
    <EnumMember(Value:="3"), DataTypeAttribute(DataType.VariableLengthCharacter), Description("Custom Destination Node ID to use for Batch NCF Orders"), ProductTypeAttribute(New ProductType() {ProductType.CreditLocation, ProductType.CreditVehicle})> DestinationNodeIdBatchNCF = 3
    <EnumMember(Value:="4"), DataTypeAttribute(DataType.VariableLengthCharacter), Description("Custom Destination File Name to use for Batch NCF Orders"), ProductTypeAttribute(New ProductType() {ProductType.CreditLocation, ProductType.CreditVehicle})> DestinationFileNameBatchNCF = 4
    <EnumMember(Value:="5"), DataTypeAttribute(DataType.VariableLengthCharacter), Description("Custom Application ID to use for Batch NCF Orders"), ProductTypeAttribute(New ProductType() {ProductType.CreditLocation, ProductType.CreditVehicle})> ApplicationIdBatchNCF = 5
    <EnumMember(Value:="6"), DataTypeAttribute(DataType.VariableLengthCharacter), Description("Source ID to use for Batch NCF Orders"), ProductTypeAttribute(New ProductType() {ProductType.CreditLocation, ProductType.CreditVehicle})> SourceIdBatchNCF = 6
    ''' <summary>
    ''' Bulk Request Suffix is text, not a switch, and carries the same two credit products as the
    ''' batch NCF values.
    ''' </summary>
    <EnumMember(Value:="7"), DataTypeAttribute(DataType.VariableLengthCharacter), Description("Bulk Request Suffix"), ProductTypeAttribute(New ProductType() {ProductType.CreditLocation, ProductType.CreditVehicle})> BulkRequestSuffix = 7
    ''' <summary>
    ''' Options 8 and 43 are the only free-text options tagged for MVR; the other MVR options are
    ''' switches.
    ''' </summary>
    <EnumMember(Value:="8"), DataTypeAttribute(DataType.VariableLengthCharacter), Description("Policy Watch Suffix"), ProductTypeAttribute(New ProductType() {ProductType.MVR})> PolicyWatchSuffix = 8
    ''' <summary>
    ''' MVR switch that updates the subject's license number when the DLN mismatch indicator comes
    ''' into play.
    ''' </summary>
    <EnumMember(Value:="9"), DataTypeAttribute(DataType.Boolean), Description("Update subject license number for MVR DLN mismatch indicator"), ProductTypeAttribute(New ProductType() {ProductType.MVR})> UpdateSubjectLicenseNumberForMVRDLNMismatchIndicator = 9
    ''' <summary>
    ''' Options 10, 11, 13 and 14 are CLUEProp switches that decide which losses are kept or matched
    ''' when a property report is imported.
    ''' </summary>
    <EnumMember(Value:="10"), DataTypeAttribute(DataType.Boolean), Description("Exclude Subject Losses when importing from CLUE Property Report"), ProductTypeAttribute(New ProductType() {ProductType.CLUEProp})> ExcludeSubjectLosses = 10
    <EnumMember(Value:="11"), DataTypeAttribute(DataType.Boolean), Description("Exclude Risk Losses when importing from CLUE Property Report"), ProductTypeAttribute(New ProductType() {ProductType.CLUEProp})> ExcludeRiskLosses = 11
    <EnumMember(Value:="12"), DataTypeAttribute(DataType.Boolean), Description("Default Accident/Violations Surcharge"), ProductTypeAttribute(New ProductType() {ProductType.MVR})> DefaultAccViolSurcharge = 12
    ''' <summary>
    ''' Options 13 and 14 choose whether property-report losses are matched to the subject or to the
    ''' location.
    ''' </summary>
    <EnumMember(Value:="13"), DataTypeAttribute(DataType.Boolean), Description("Match Losses to Subject when importing from CLUE Property Report"), ProductTypeAttribute(New ProductType() {ProductType.CLUEProp})> MatchLossesToSubject = 13
    <EnumMember(Value:="14"), DataTypeAttribute(DataType.Boolean), Description("Match Losses to Location when importing from CLUE Property Report"), ProductTypeAttribute(New ProductType() {ProductType.CLUEProp})> MatchSubjectLossesToLocation = 14
    ''' <summary>
    ''' Options 15 to 23 form an unbroken run of CLUEAuto switches covering driver import, loss
    ''' filtering and current-carrier handling.
    ''' </summary>
    <EnumMember(Value:="15"), DataTypeAttribute(DataType.Boolean), Description("Automatically import CLUE ADD Drivers"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> AutomaticallyImportCLUEADDDrivers = 15
    ''' <summary>
    ''' When set, CLUE ADD drivers come in without their SSN; option 15 separately controls whether
    ''' they are imported automatically.
    ''' </summary>
    <EnumMember(Value:="16"), DataTypeAttribute(DataType.Boolean), Description("Do not import SSN for CLUE ADD Drivers"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> DoNotImportSSNforCLUEADDDrivers = 16
    <EnumMember(Value:="17"), DataTypeAttribute(DataType.Boolean), Description("Exclude Subject Losses when importing from CLUE Auto Report"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> ExcludeCLUEAutoSubjectLosses = 17
    <EnumMember(Value:="18"), DataTypeAttribute(DataType.Boolean), Description("Exclude Risk Losses when importing from CLUE Auto Report"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> ExcludeCLUEAutoRiskLosses = 18
    <EnumMember(Value:="19"), DataTypeAttribute(DataType.Boolean), Description("Do Not Send Policy Vehicles With CLUE Auto Request"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> DoNotSendPolicyVehiclesWithCLUEAutoRequest = 19
    ''' <summary>
    ''' Drops CLUE Auto losses that cannot be matched to a driver already on the policy.
    ''' </summary>
    <EnumMember(Value:="20"), DataTypeAttribute(DataType.Boolean), Description("Exclude CLUE Auto Losses Without Match to Driver on Policy"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> ExcludeCLUEAutoLossesWithoutMatchToDriverOnPolicy = 20
    ''' <summary>
    ''' Options 21 to 23 act on current-carrier data: prior carrier import when a current carrier
    ''' returns, and underwriter alerts when it is missing.
    ''' </summary>
    <EnumMember(Value:="21"), DataTypeAttribute(DataType.Boolean), Description("Import Prior Carrier data with CLUE Auto when Current Carrier is returned"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> ImportPriorCarrierDataWithCLUEAuto = 21
    <EnumMember(Value:="22"), DataTypeAttribute(DataType.Boolean), Description("Notify underwriter when Current Carrier data is requested with CLUE Auto but not returned"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> NotifyUnderwriterClueAutoCurrentCarrierNotReturned = 22
    ''' <summary>
    ''' The alert fires for the pairs Y/Y and N/Y, which means whenever the second flag is Y; N/N
    ''' and Y/N raise nothing.
    ''' </summary>
    <EnumMember(Value:="23"), DataTypeAttribute(DataType.Boolean), Description("Notify underwriter when Current Carrier data from CLUE Auto shows possible lapse in coverage (Possible Lapse = Y/Y or N/Y)"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> NotifyUnderwriterClueAutoCurrentCarrierPossibleLapse = 23
    ''' <summary>
    ''' MVR and CLUEAuto options are interleaved by number, so grouping by product needs
    ''' ProductTypeAttribute, not value order.
    ''' </summary>
    <EnumMember(Value:="24"), DataTypeAttribute(DataType.Boolean), Description("Update Risk Date of Birth from MVR Report"), ProductTypeAttribute(New ProductType() {ProductType.MVR})> UpdateRiskDateofBirthfromMVRReport = 24
    <EnumMember(Value:="25"), DataTypeAttribute(DataType.Boolean), Description("Notify underwriter when Current Carrier shows duration < 6 months"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> NotifyUnderwriterClueAutoCurrentCarrierDurationLessThan6Months = 25
    ''' <summary>
    ''' The only SAQ option sets the license date to the birth date plus sixteen years, so birth
    ''' year N gives license year N+16.
    ''' </summary>
    <EnumMember(Value:="26"), DataTypeAttribute(DataType.Boolean), Description("Set SAQ Driver's License Date to Birth Date Plus Sixteen Years"), ProductTypeAttribute(New ProductType() {ProductType.SAQ})> SetSAQDriversLicenseDateToBirthDatePlusSixteenYears = 26
    ''' <summary>
    ''' Matching by PH is used for a loss only when no operator is listed on it.
    ''' </summary>
    <EnumMember(Value:="27"), DataTypeAttribute(DataType.Boolean), Description("Only Match Losses Using PH If No Operator is listed"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> OnlyMatchLossesUsingPHIfNoOperatorListed = 27
    <EnumMember(Value:="28"), DataTypeAttribute(DataType.Boolean), Description("Update Risk Sex from MVR Report"), ProductTypeAttribute(New ProductType() {ProductType.MVR})> UpdateRiskSexFromMVRReport = 28
    ''' <summary>
    ''' Truncates CLUEAuto orders when the number of subjects exceeds the maximum.
    ''' </summary>
    <EnumMember(Value:="29"), DataTypeAttribute(DataType.Boolean), Description("Truncate Orders If Maximum Subjects Exceeded"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> TruncateOrdersIfMaximumSubjectsExceeded = 29
    <EnumMember(Value:="30"), DataTypeAttribute(DataType.Boolean), Description("Apply separate Fault Values for different At Fault indicators received from CLUE, including CA-specific values"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> ApplySeparateFaultValuesForDifferentAtFaultIndicators = 30
    ''' <summary>
    ''' Options 31 and 32 narrow matching: the current carrier goes only to subject 1, and drivers
    ''' are matched on name first.
    ''' </summary>
    <EnumMember(Value:="31"), DataTypeAttribute(DataType.Boolean), Description("Only Match Current Carrier To Subject 1"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> OnlyMatchCurrentCarrierToSubject1 = 31
    <EnumMember(Value:="32"), DataTypeAttribute(DataType.Boolean), Description("Match Driver on Name First"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> MatchDriverOnNameFirst = 32
    ''' <summary>
    ''' Options 33, 34 and 36 refine how MVR results update license date and status; 34 blocks the
    ''' status update when the source is DHDB or an activity file.
    ''' </summary>
    <EnumMember(Value:="33"), DataTypeAttribute(DataType.Boolean), Description("Update subject License Date from the MVR Report"), ProductTypeAttribute(New ProductType() {ProductType.MVR})> UpdateSubjectLicenseDateFromTheMVRReport = 33
    <EnumMember(Value:="34"), DataTypeAttribute(DataType.Boolean), Description("Prevent License Status Update if Source is DHDB or Activity File"), ProductTypeAttribute(New ProductType() {ProductType.MVR})> PreventLicenseStatusUpdateIfSourceIsDHDBOrActivityFile = 34
    <EnumMember(Value:="35"), DataTypeAttribute(DataType.Boolean), Description("Import unmatched Policyholders, Vehicle Operators and Possible Relations"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> ImportUnmatchedPolicyholdersVehicleOperatorsAndPossibleRelations = 35
    <EnumMember(Value:="36"), DataTypeAttribute(DataType.Boolean), Description("Not Valid Driver License status mapping"), ProductTypeAttribute(New ProductType() {ProductType.MVR})> NotValidDriverLicenseStatusMapping = 36
    ''' <summary>
    ''' Options 37 and 38 are the AutoDataPrefill counterparts of alerts 23 and 25, creating a diary
    ''' instead of notifying the underwriter.
    ''' </summary>
    <EnumMember(Value:="37"), DataTypeAttribute(DataType.Boolean), Description("Create Diary when Current Carrier Shows Possible Lapse"), ProductTypeAttribute(New ProductType() {ProductType.AutoDataPrefill})> CreateDiaryCurrentCarrierLapse = 37
    <EnumMember(Value:="38"), DataTypeAttribute(DataType.Boolean), Description("Create Diary when Current Carrier Shows Duration <6 months"), ProductTypeAttribute(New ProductType() {ProductType.AutoDataPrefill})> CreateDiaryCurrentCarrierDurationSixMonths = 38
    ''' <summary>
    ''' Options 39 to 44 pair a search switch with a day count for CLUEAuto, AutoDataPrefill and
    ''' MVR; the labels repeat across products.
    ''' </summary>
    <EnumMember(Value:="39"), DataTypeAttribute(DataType.Boolean), Description("Search Existing Records"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> SearchExistingRecordsClueAuto = 39
    ''' <summary>
    ''' The day count is tagged as free text, so a reader has to parse it into a number.
    ''' </summary>
    <EnumMember(Value:="40"), DataTypeAttribute(DataType.VariableLengthCharacter), Description("Number of Days to Search Existing records"), ProductTypeAttribute(New ProductType() {ProductType.CLUEAuto})> NumberofDaystoSearchExistingRecordsClueAuto = 40
    <EnumMember(Value:="41"), DataTypeAttribute(DataType.Boolean), Description("Search Existing Records"), ProductTypeAttribute(New ProductType() {ProductType.AutoDataPrefill})> SearchExistingRecordsADPF = 41
    <EnumMember(Value:="42"), DataTypeAttribute(DataType.VariableLengthCharacter), Description("Number of Days to Search Existing records"), ProductTypeAttribute(New ProductType() {ProductType.AutoDataPrefill})> NumberofDaystoSearchExistingRecordsADPF = 42
    ''' <summary>
    ''' For MVR the order flips: the day count, 43, comes before its switch, 44.
    ''' </summary>
    <EnumMember(Value:="43"), DataTypeAttribute(DataType.VariableLengthCharacter), Description("Number of Days to Search Existing records"), ProductTypeAttribute(New ProductType() {ProductType.MVR})> NumberofDaystoSearchExistingRecordsMVR = 43
    <EnumMember(Value:="44"), DataTypeAttribute(DataType.Boolean), Description("Search Existing Records"), ProductTypeAttribute(New ProductType() {ProductType.MVR})> SearchExistingRecordsMVR = 44
End Enum
End Namespace
