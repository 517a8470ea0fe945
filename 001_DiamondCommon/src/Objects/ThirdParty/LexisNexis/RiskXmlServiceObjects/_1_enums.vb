' Defines the coded values that XmlSerializer reads and writes in risk-report XML, with every enum
' bound to the same XML namespace. Each member maps to one string in the XML: its XmlEnum text
' when it has one, otherwise its own identifier. Matching is exact and case-sensitive, and
' XmlSerializer rejects text that matches no member with an InvalidOperationException. The enums
' hold no state and call nothing; conversion happens only when an object with fields of these
' types is serialized or deserialized. Member order sets the underlying integers, starting at
' zero, but the XML text does not depend on that order.
Imports System
Imports System.CodeDom.Compiler
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

''' <summary>
''' "Current Carrier / C.L.U.E. Property Only" ends in a capital "Only", while "C.L.U.E. Property
''' only" is lowercase. Text with any other casing, spacing or punctuation will not deserialize into
''' this type.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum CluePropertyAdminServiceTypeEnum

    ''' <summary>
    ''' The XmlEnum text, with its periods, is what appears in XML. ToString returns the bare
    ''' identifier "CLUEPropertyonly", so it cannot stand in for the XML value.
    ''' </summary>
    <XmlEnum("C.L.U.E. Property only")> CLUEPropertyonly
    <XmlEnum("Current Carrier / C.L.U.E. Property Only")> CurrentCarrierCLUEPropertyOnly
    <XmlEnum("Current Carrier only")> CurrentCarrieronly
End Enum

''' <summary>
''' An enum field starts at ordinal 0, so an unassigned field of this type holds
''' Processingcompletewithclaims. Moving another member to the top would change that default.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum CluePropertyAdminStatusEnum

    ''' <summary>
    ''' The commas belong to the value: the text "Processing complete, with claims" maps to
    ''' Processingcompletewithclaims.
    ''' </summary>
    <XmlEnum("Processing complete, with claims")> Processingcompletewithclaims
    <XmlEnum("Processing complete, no claims, no inquiry history")> Processingcompletenoclaimsnoinquiryhistory
    <XmlEnum("Processing complete, no claims, with inquiry history")> Processingcompletenoclaimswithinquiryhistory
    ''' <summary>
    ''' These members use the prefix "Not Processed:", with a capital P and a colon.
    ''' LenderInsuranceVerificationProcessingStatusEnum uses "Not processed," instead, so text from
    ''' one type does not parse as the other.
    ''' </summary>
    <XmlEnum("Not Processed: Invalid LexisNexis Account Number")> NotProcessedInvalidLexisNexisAccountNumber
    <XmlEnum("Not Processed: Insufficient search data")> NotProcessedInsufficientsearchdata
    <XmlEnum("Not Processed: State Limitations")> NotProcessedStateLimitations
    <XmlEnum("Not Processed: Product not requested")> NotProcessedProductnotrequested
End Enum

''' <summary>
''' The two members carry the same XML text and the same ordinals (0 and 1) as the first two members
''' of CluePropertyAdminServiceTypeEnum. Converting between the two types by integer keeps its
''' meaning only while those orders stay aligned.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum CluePropertyReportTypeEnum

    <XmlEnum("C.L.U.E. Property only")> CLUEPropertyonly
    <XmlEnum("Current Carrier / C.L.U.E. Property Only")> CurrentCarrierCLUEPropertyOnly
End Enum

<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum CluePropertyReportUsageEnum

    <XmlEnum("Personal Property Underwriting")> PersonalPropertyUnderwriting
    <XmlEnum("Personal Property Claims")> PersonalPropertyClaims
    <XmlEnum("Consumer Disclosure")> ConsumerDisclosure
End Enum

''' <summary>
''' With a single member, Underwriting is both the only value and the default, and it is written as
''' "Underwriting".
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum CluePropertyUsageTypeEnum

    Underwriting
End Enum

''' <summary>
''' Plain text and XmlEnum text are mixed here: Repaired, Stolen and Totaled are written under their
''' identifiers, while "Body damage / broken glass" keeps its spaces and slash.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum ClueVehicleDispositionEnum

    <XmlEnum("No collision compensation")> Nocollisioncompensation
    <XmlEnum("Body damage / broken glass")> Bodydamagebrokenglass
    Repaired
    Stolen
    Totaled
    <XmlEnum("Damaged Other")> DamagedOther
    <XmlEnum("Not reported")> Notreported
End Enum

''' <summary>
''' The ordinals run from Excellent=0 to Poor=4, then NotApplicable=5 and Unknown=6. Comparing the
''' integers therefore orders condition only among the first five members.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum ConditionCodeType

    Excellent
    Good
    Average
    Fair
    Poor
    <XmlEnum("Not Applicable")> NotApplicable
    Unknown
End Enum

''' <summary>
''' The space in "Trans Union" exists only in the XML text; the identifier is TransUnion.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum CreditVendorsEnum

    Equifax
    Experian
    <XmlEnum("Trans Union")> TransUnion
    Unknown
End Enum

''' <summary>
''' No XmlEnum is set, so the uppercase identifiers "EXPIPLUS" and "DNB" are the XML text exactly.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum DataProviderEnum

    EXPIPLUS
    DNB
End Enum

''' <summary>
''' Each single-letter member is written as that same letter. C, at ordinal 0, is the default.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum DecoderMessageCodeEnum

    C
    E
    S
    V
End Enum

''' <summary>
''' The day counts live only in the names. The ordinals run ThirtyDays=0 through
''' OneHundredTwentyDays=3, and Nooverride=4 is written as "No override", so the integer is not a
''' number of days.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum DriverHistoryAgeEnum

    ThirtyDays
    SixtyDays
    NinetyDays
    OneHundredTwentyDays
    <XmlEnum("No override")> Nooverride
End Enum

''' <summary>
''' "Current learner's permit" contains an apostrophe that is part of the matched text. The XML
''' writer escapes and unescapes it, and the apostrophe must stay when the value is compared.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum DriversLicenseClassificationEnum

    <XmlEnum("Current personal")> Currentpersonal
    <XmlEnum("Current learner's permit")> Currentlearnerspermit
    <XmlEnum("Previous commercial")> Previouscommercial
    <XmlEnum("Current commercial")> Currentcommercial
    <XmlEnum("Previous personal")> Previouspersonal
    Unknown
    <XmlEnum("Report Subject")> ReportSubject
    <XmlEnum("Data Enhanced")> DataEnhanced
    <XmlEnum("Associated Data")> AssociatedData
End Enum

<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum DriversLicenseTypeEnum

    Commercial
    Personal
End Enum

''' <summary>
''' HistoryTypeEnum has the same three members and the same text, but it is a separate type, so a
''' value of one cannot be assigned to the other without a conversion.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum DrivingLicenceHistoryTypeEnum

    Current
    Prior
    Associated
End Enum

''' <summary>
''' Written as "Y" or "N". Y sits at ordinal 0, so it is the default of an unassigned field.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum DupeOverrideEnum

    Y
    N
End Enum

<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum EHStatusEnum

    <XmlEnum("Enhanced Version")> EnhancedVersion
    <XmlEnum("Trended Data")> TrendedData
    <XmlEnum("Original Version")> OriginalVersion
End Enum

<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum EyeColorEnum

    Black
    Blue
    Brown
    Green
    Grey
    Hazel
    Maroon
    <XmlEnum("Multi-Colored")> MultiColored
    Pink
    Unknown
End Enum

''' <summary>
''' "Field absent on inquiry", "Field absent on report" and "Field absent on inquiry and report" are
''' three distinct whole-string matches; no prefix matching happens.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum FsiTypeEnum

    <XmlEnum("Field absent on inquiry and report")> Fieldabsentoninquiryandreport
    <XmlEnum("Close match")> Closematch
    Discrepancy
    <XmlEnum("Field absent on inquiry")> Fieldabsentoninquiry
    <XmlEnum("Field absent on report")> Fieldabsentonreport
    Match
End Enum

''' <summary>
''' X has no XmlEnum, so it is written as "X". Female, at ordinal 0, is the default.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum GenderEnum

    Female
    Male
    Unknown
    X
End Enum

<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum HairColorEnum

    Black
    Blond
    Brown
    Grey
    Red
    Sandy
    White
    Unknown
End Enum

<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum HistoryTypeEnum

    Current
    Prior
    Associated
End Enum

''' <summary>
''' The final member's text ends with a period, "Processing not complete. Insufficient data.", and
''' that period must be present for the text to match.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum HomeownerVerificationStatusEnum

    <XmlEnum("Processing complete with results")> Processingcompletewithresults
    <XmlEnum("Processing complete no results available")> Processingcompletenoresultsavailable
    <XmlEnum("Processing not complete. Application unavailable")> ProcessingnotcompleteApplicationunavailable
    <XmlEnum("Processing not complete. Invalid LexisNexis Account or Invalid LexisNexis Account-Z")> ProcessingnotcompleteInvalidLexisNexisAccountorInvalidLexisNexisAccountZ
    <XmlEnum("Processing not complete. Insufficient data.")> ProcessingnotcompleteInsufficientdata
End Enum

''' <summary>
''' The identifiers are the XML text exactly, including the mixed case of "LexId".
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum IAMSearchTypeEnum

    Phone
    Subject
    SSN
    LexId
    Verification
End Enum

<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum IDCompassOrderTypeEnum

    InstantID
    PhoneFinder
End Enum

''' <summary>
''' The ordinals 0 through 6 follow the listed intervals in ascending order. For example, "GREATER
''' THAN 6 MONTHS LESS THAN 12" maps to ordinal 1, so integer comparison follows the interval order.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum InceptionIntervalType

    <XmlEnum("LESS THAN 6 MONTHS")> LESSTHAN6MONTHS
    <XmlEnum("GREATER THAN 6 MONTHS LESS THAN 12")> GREATERTHAN6MONTHSLESSTHAN12
    <XmlEnum("GREATER THAN 12 MONTHS LESS THAN 18")> GREATERTHAN12MONTHSLESSTHAN18
    <XmlEnum("GREATER THAN 18 MONTHS LESS THAN 24")> GREATERTHAN18MONTHSLESSTHAN24
    <XmlEnum("GREATER THAN 24 MONTHS LESS THAN 30")> GREATERTHAN24MONTHSLESSTHAN30
    <XmlEnum("GREATER THAN 30 MONTHS LESS THAN 36")> GREATERTHAN30MONTHSLESSTHAN36
    <XmlEnum("GREATER THAN 36 MONTHS")> GREATERTHAN36MONTHS
End Enum

<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum InquiryStatusEnum

    <XmlEnum("Inquiry History reported")> InquiryHistoryreported
    <XmlEnum("No Inquiry History reported")> NoInquiryHistoryreported
    <XmlEnum("Inquiry History search unavailable")> InquiryHistorysearchunavailable
    <XmlEnum("Inquiry History search not requested")> InquiryHistorysearchnotrequested
End Enum

''' <summary>
''' Each two-letter member is written as those same two letters.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum InsClueCommLOBTypeEnum

    CA
    WC
    BI
    SB
End Enum

''' <summary>
''' The identifiers are written verbatim. Only the last member needs XmlEnum, because its text
''' "MultipleSameDateSuspensions(CT)ORAttempted(MI)" contains parentheses that an identifier cannot
''' hold.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum InsMVRAdditionalUnderwriting

    AboveAbstractDismissed
    NonchargeableViolation
    FirstViolationNotChargeable
    ChargeableOnlyWithOtherPermissibleViolation
    OutOfStateViolation
    RDCombinationViolation
    FourPointViolation
    FirstOffenseNotChargeable
    ChargeableIf3PlusSameViolationWithin12Months
    OutOfStateFirstOffenseNonChargeable
    CourseCompleted
    ContactTheNVDOIToDetermineHowThisItemMayBeChargedForPersonalLinesAuto
    NVDOIHasIndicatedThisIsNotChargeableForPersonalLinesAuto
    <XmlEnum("MultipleSameDateSuspensions(CT)ORAttempted(MI)")> MultipleSameDateSuspensionsCTORAttemptedMI
End Enum

<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum InsMVRCommercialHazardous

    NA
    CommercialViolation
    HazardousMaterialsViolation
    EitherCommercialOrHazardousMaterialsViolation
    NoneCommercialViolation
    NoncommercialViolationThatInvolvedAnAccident
    CommercialViolationThatInvolvedAnAccident
    HazardousMaterialsViolationThatInvolvedAnAccident
End Enum

''' <summary>
''' XmlEnum is needed where the text contains a period, as in "DHDB2.0Batch". The identifier drops
''' the period and becomes DHDB20Batch.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum InsMVRInformationSource

    DMV
    DriverHistoryDatabase
    DuplicateOrderCheckFile
    DatabaseFile
    Precycle
    Recycle
    <XmlEnum("DHDB2.0Batch")> DHDB20Batch
    <XmlEnum("DHDB2.0Interactive")> DHDB20Interactive
    <XmlEnum("RENDHDB2.0Batch")> RENDHDB20Batch
    <XmlEnum("RENDHDB2.0Interactive")> RENDHDB20Interactive
    BatchToInteractive
    Unknown
End Enum

''' <summary>
''' The slash in "Closed/Guilty" is valid only in the XML text; the identifiers omit it.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum InsMVRLNViolationIndicator

    <XmlEnum("AnLNViolationThatIsInAStatusOfClosed/Guilty")> AnLNViolationThatIsInAStatusOfClosedGuilty
    <XmlEnum("AnLNViolationThatIsInAStatusOtherThanClosed/Guilty")> AnLNViolationThatIsInAStatusOtherThanClosedGuilty
End Enum

''' <summary>
''' For PointsAssigned0 through PointsAssigned20, the ordinal equals the point count; for example,
''' PointsAssigned7 is 7. PointsAssigned21Plus is 21 and covers 21 or more, and Unknown is 22, so
''' the ordinal alone cannot be read as points.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum InsMVRPointsAssigned

    PointsAssigned0
    PointsAssigned1
    PointsAssigned2
    PointsAssigned3
    PointsAssigned4
    PointsAssigned5
    PointsAssigned6
    PointsAssigned7
    PointsAssigned8
    PointsAssigned9
    PointsAssigned10
    PointsAssigned11
    PointsAssigned12
    PointsAssigned13
    PointsAssigned14
    PointsAssigned15
    PointsAssigned16
    PointsAssigned17
    PointsAssigned18
    PointsAssigned19
    PointsAssigned20
    PointsAssigned21Plus
    Unknown
End Enum

''' <summary>
''' The ordinal is not the speed. For the first seventeen members, mph = (ordinal + 1) × 5; for
''' example, SpeedLimit25MPH is 4 and (4 + 1) × 5 = 25. SpeedLimitUnknown, at 17, falls outside that
''' pattern.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum InsMVRSpeedLimit

    SpeedLimit5MPH
    SpeedLimit10MPH
    SpeedLimit15MPH
    SpeedLimit20MPH
    SpeedLimit25MPH
    SpeedLimit30MPH
    SpeedLimit35MPH
    SpeedLimit40MPH
    SpeedLimit45MPH
    SpeedLimit50MPH
    SpeedLimit55MPH
    SpeedLimit60MPH
    SpeedLimit65MPH
    SpeedLimit70MPH
    SpeedLimit75MPH
    SpeedLimit80MPH
    SpeedLimit85MPH
    SpeedLimitUnknown
End Enum

''' <summary>
''' The bands are uneven: 1_10 and 36_45 each span ten mph, while the rest span five, and 46Plus is
''' open-ended. The underscores appear in the XML text, as in "MPHOverLimit11_15".
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum InsMVRSpeedOverTheLimit

    SpeedingGenerally
    MPHOverLimit1_10
    MPHOverLimit11_15
    MPHOverLimit16_20
    MPHOverLimit21_25
    MPHOverLimit26_30
    MPHOverLimit31_35
    MPHOverLimit36_45
    MPHOverLimit46Plus
End Enum

''' <summary>
''' Only the traffic member needs XmlEnum, because its text has a hyphen. The other members are
''' written with their underscores as they stand.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum InsMVRViolationClassification

    Registration_Titling_Licensing
    Financial_Responsibilities_Accidents
    <XmlEnum("Speeding_and_Other_Traffic-related_Violations")> Speeding_and_Other_Trafficrelated_Violations
    Motorcycle_Violations
    Serious_Offenses
    Equipment_Violations
    Parking_Violations
    Miscellaneous_Violations
    Uncategorized_Citation_or_Assigned_from_MVR_Status_or_Conditions
    Unknown
End Enum

<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum InsMVRViolationType

    Accident
    Cancellation
    Conviction
    Departmental
    Disqualified
    <XmlEnum("Financial Responsibility")> FinancialResponsibility
    Miscellaneous
    Probation
    Reinstatement
    Revocation
    Suspension
    Violation
    Warning
    Unclassified
End Enum

''' <summary>
''' The lowercase identifiers are the XML text, so "Yes" or "NO" fails to match yes or no.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum InsSubjectSSNRelation

    yes
    no
    close
    relative
End Enum

''' <summary>
''' The brackets escape the Visual Basic keyword Property; the member is still written as
''' "Property".
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum InsuranceHistoryType

    Vehicle
    [Property]
    Unknown
End Enum

''' <summary>
''' Adjustable, Variable and "Variable/Adjustable Rate" are three separate values, and none of them
''' is matched by another.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum InterestRateType

    Adjustable
    <XmlEnum("All Inclusive Deed Of Trust")> AllInclusiveDeedOfTrust
    Balloon
    Fixed
    <XmlEnum("Multiple Loan Amounts")> MultipleLoanAmounts
    Other
    Variable
    <XmlEnum("Variable/Adjustable Rate")> VariableAdjustableRate
    Unknown
End Enum

<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum LJSourceIndicatorEnum

    LexisNexis
    Vendor
End Enum

''' <summary>
''' The first member's text includes " - " with spaces around the dash. As ordinal 0, it is also the
''' default of an unassigned field.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum LJStatusEnum

    <XmlEnum("Insufficient Data - could not locate consumer in LexisNexis database")> InsufficientDatacouldnotlocateconsumerinLexisNexisdatabase
    <XmlEnum("No Hit")> NoHit
    <XmlEnum("Product unavailable")> Productunavailable
    Complete
    <XmlEnum("L and J Not Requested")> LandJNotRequested
End Enum

''' <summary>
''' Errors and Unknown have no XmlEnum, so they are written as their identifiers. The other members'
''' text starts with a lowercase "Not processed," followed by a comma.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum LenderInsuranceVerificationProcessingStatusEnum

    <XmlEnum("Processing complete with results information")> Processingcompletewithresultsinformation
    <XmlEnum("Not processed, invalid LexisNexis account number")> NotprocessedinvalidLexisNexisaccountnumber
    <XmlEnum("Processing complete with results clear")> Processingcompletewithresultsclear
    <XmlEnum("Not processed, insufficient search data")> Notprocessedinsufficientsearchdata
    <XmlEnum("Not processed, current carrier unavailable")> Notprocessedcurrentcarrierunavailable
    <XmlEnum("Not processed, access not permitted")> Notprocessedaccessnotpermitted
    <XmlEnum("Carrier Discovery Unavailable")> CarrierDiscoveryUnavailable
    Errors
    Unknown
End Enum

<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum LenderInsuranceVerificationReportUsageEnum

    <XmlEnum("Personal Auto")> PersonalAuto
    <XmlEnum("Personal Property")> PersonalProperty
    Unknown
End Enum

''' <summary>
''' The XML text is uppercase with spaces, as in "SUBJECT ONLY SEARCH". Lowercase input will not
''' match.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum LhrReportType

    <XmlEnum("SUBJECT AND VIN SEARCH")> SUBJECTANDVINSEARCH
    <XmlEnum("SUBJECT ONLY SEARCH")> SUBJECTONLYSEARCH
    <XmlEnum("CURRENT CARRIER CLUE SUBJECT AND VIN")> CURRENTCARRIERCLUESUBJECTANDVIN
    <XmlEnum("CURRENT CARRIER CLUE SUBJECT ONLY")> CURRENTCARRIERCLUESUBJECTONLY
End Enum

''' <summary>
''' The identifiers are written verbatim, so PersonalAuto appears as "PersonalAuto", with no space.
''' LenderInsuranceVerificationReportUsageEnum writes "Personal Auto" instead, so the two types do
''' not accept each other's text.
''' </summary>
<Serializable(), GeneratedCode("System.Xml", "4.8.3752.0"), XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Enum LineOfBusinessEnum

    Auto
    PersonalAuto
    PersonalProperty
    Life
    Commercial
End Enum

End Namespace
