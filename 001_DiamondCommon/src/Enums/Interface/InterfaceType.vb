' Assigns a fixed integer to each external interface the program distinguishes, with a display
' string for each member in its Description attribute. Each EnumMember Value is the decimal text
' of the member's own integer, so DataContract serialization writes that number as a string token.
' XmlSerializer ignores EnumMember and writes the member name instead, so renaming a member
' changes XML output but not data-contract output. Description text is read through reflection or
' TypeDescriptor and does not always match the member name. Numbers run from 1 to 84 with 30
' unassigned, and no member is 0, so a default-initialized value matches no member.
Imports System.ComponentModel

Imports System.Runtime.Serialization
Namespace Enums.Interface
<Serializable>
<DataContract(Name:="InterfaceType")>
Public Enum InterfaceType

    ''' <summary>
    ''' A new member needs its own EnumMember attribute. On a DataContract enum, a value without one
    ''' cannot be serialized, and incoming text that matches no EnumMember fails deserialization
    ''' instead of mapping to a default.
    ''' </summary>
    <EnumMember([Value]:="1")>
    <Description("Docusign")>
    Docusign = 1

    <EnumMember([Value]:="2")>
    <Description("AssureSign")>
    AssureSign = 2

    <EnumMember([Value]:="3")>
    <Description("CARFAX TBC")>
    CarfaxTBC = 3

    ''' <summary>
    ''' Description and member name diverge here, so a lookup keyed on the description string will
    ''' not find this member by its name, and the reverse.
    ''' </summary>
    <EnumMember([Value]:="4")>
    <Description("Kestrel Printing")>
    InsuresoftPrinting = 4

    <EnumMember([Value]:="5")>
    <Description("Xactware")>
    Xactware = 5

    <EnumMember([Value]:="6")>
    <Description("Red Mountain Auto Check Vehicle History")>
    RedMountainAutoCheckVehicleHistory = 6

    <EnumMember([Value]:="7")>
    <Description("TransUnion Driver Risk Alert")>
    TransUnionDriverRiskAlert = 7

    <EnumMember([Value]:="8")>
    <Description("TransUnion Credit")>
    TransUnionCredit = 8

    <EnumMember([Value]:="9")>
    <Description("TransUnion Vehicle History")>
    TransUnionVehicleHistory = 9

    <EnumMember([Value]:="10")>
    <Description("EagleEye RTSS")>
    EagleEyeRTSS = 10

    <EnumMember([Value]:="11")>
    <Description("MIB Inspections")>
    MIBInspections = 11

    <EnumMember([Value]:="12")>
    <Description("ISO Undisclosed Driver Report")>
    ISOUndisclosedDriverReport = 12

    <EnumMember([Value]:="13")>
    <Description("DMV Company State")>
    DMVCompanyState = 13

    ''' <summary>
    ''' The member name drops the slash that appears in the description, so the two cannot be
    ''' derived from each other by removing spaces.
    ''' </summary>
    <EnumMember([Value]:="14")>
    <Description("SR 22/26 Reporting")>
    SR2226Reporting = 14

    <EnumMember([Value]:="15")>
    <Description("QwikSign")>
    QwikSign = 15

    <EnumMember([Value]:="16")>
    <Description("Splice")>
    Splice = 16

    <EnumMember([Value]:="17")>
    <Description("TransUnion RVP Driver Search")>
    TransUnionRVPDriverSearch = 17

    <EnumMember([Value]:="18")>
    <Description("ISO Claim Search")>
    ISOClaimSearch = 18

    <EnumMember([Value]:="19")>
    <Description("Routing Number Validation")>
    RoutingNumberValidation = 19

    <EnumMember([Value]:="20")>
    <Description("DiamondGateway")>
    DiamondGateway = 20

    <EnumMember([Value]:="21")>
    <Description("MelissaData Personator Consumer")>
    MelissaDataPersonatorConsumer = 21

    <EnumMember([Value]:="22")>
    <Description("Hazard Hub Property Risk Data")>
    HazardHubPropertyRiskData = 22

    <EnumMember([Value]:="23")>
    <Description("ISO 360 Value Plugin")>
    ISO360ValuePlugin = 23

    <EnumMember([Value]:="24")>
    <Description("SpatialKey Property Info")>
    SpatialKeyPropertyInfo = 24

    <EnumMember([Value]:="25")>
    <Description("SDII Sinkhole Score")>
    SDIISinkHoleScore = 25

    <EnumMember([Value]:="26")>
    <Description("ISO APlus Property")>
    ISOAPlusProperty = 26

    <EnumMember([Value]:="27")>
    <Description("ISO Coverage Verifier")>
    ISOCoverageVerifier = 27

    <EnumMember([Value]:="28")>
    <Description("ISO Location Passport")>
    ISOLocationPassport = 28

    <EnumMember([Value]:="29")>
    <Description("ISO PPC Lookup")>
    ISOPPCLookup = 29

    ''' <summary>
    ''' Value 30 is skipped between 29 and 31, so casting 30 to this enum yields a value that
    ''' Enum.IsDefined rejects and that DataContract serialization cannot write. It also shifts
    ''' positions: in Enum.GetValues, index 28 holds 29 but index 29 holds 31, so the value equals
    ''' the index plus one only up to 29.
    ''' </summary>
    <EnumMember([Value]:="31")>
    <Description("ISO Risk Check POS")>
    ISORCPOS = 31

    <EnumMember([Value]:="32")>
    <Description("IRS Inspections")>
    IRSInspections = 32

    <EnumMember([Value]:="33")>
    <Description("ISO APlus Auto")>
    ISOAPlusAuto = 33

    <EnumMember([Value]:="34")>
    <Description("e2Value Replacement Cost Estimator")>
    e2ValueReplacementCostEstimator = 34

    <EnumMember([Value]:="35")>
    <Description("NCCI Workers Comp Indemnity Data Call")>
    NCCIWorkersCompIndemnityDataCall = 35

    ''' <summary>
    ''' The description names both drivers and vehicles, but the member name mentions only drivers.
    ''' </summary>
    <EnumMember([Value]:="36")>
    <Description("ITC Driver and Vehicle Discovery")>
    ITCUndisclosedDriverDiscovery = 36

    <EnumMember([Value]:="37")>
    <Description("Lexis Nexis Current Carrier")>
    LexisNexisCurrentCarrier = 37

    <EnumMember([Value]:="38")>
    <Description("MSP Navigator")>
    MSPNavigator = 38

    <EnumMember([Value]:="39")>
    <Description("VINtelligence Vehicle Lookup")>
    VINtelligenceVehicleLookup = 39

    <EnumMember([Value]:="40")>
    <Description("CatServer US Flood")>
    CatServerUSFlood = 40

    <EnumMember([Value]:="41")>
    <Description("CCC Vehicle Appraisal")>
    CCCVehicleAppraisal = 41

    <EnumMember([Value]:="42")>
    <Description("Claims Pay V3")>
    ClaimsPayV3 = 42

    <EnumMember([Value]:="43")>
    <Description("Copart Vehicle Salvage")>
    CopartVehicleSalvage = 43

    ''' <summary>
    ''' Values 44, 45, 58 and 61 carry leading words in the member name that their Description text
    ''' omits in whole or in part, so names and display strings sort and search differently.
    ''' </summary>
    <EnumMember([Value]:="44")>
    <Description("RAPA Environmental Factors")>
    ISOVeriskRAPAEnvironmentalFactors = 44

    <EnumMember([Value]:="45")>
    <Description("Verisk iiX MVR")>
    ISOVeriskIIXMVR = 45

    <EnumMember([Value]:="46")>
    <Description("SambaSafety MVR")>
    SambaSafetyMVR = 46

    <EnumMember([Value]:="47")>
    <Description("SambaSafety License Discovery")>
    SambaSafetyLicenseDiscovery = 47

    <EnumMember([Value]:="48")>
    <Description("Authorize.NET CIM")>
    AuthorizeNETCIM = 48

    <EnumMember([Value]:="49")>
    <Description("ProcessOne")>
    ProcessOne = 49

    <EnumMember([Value]:="50")>
    <Description("Paymentech")>
    Paymentech = 50

    <EnumMember([Value]:="51")>
    <Description("BluePay")>
    BluePay = 51

    <EnumMember([Value]:="52")>
    <Description("Payeezy")>
    Payeezy = 52

    <EnumMember([Value]:="53")>
    <Description("Spectrum")>
    Spectrum = 53

    <EnumMember([Value]:="54")>
    <Description("PayTrace")>
    PayTrace = 54

    <EnumMember([Value]:="55")>
    <Description("Primoris")>
    Primoris = 55

    <EnumMember([Value]:="56")>
    <Description("SEP")>
    SEP = 56

    <EnumMember([Value]:="57")>
    <Description("Paymentus")>
    Paymentus = 57

    <EnumMember([Value]:="58")>
    <Description("Coverage Verifier (CV) POPI")>
    ISOVeriskCoverageVerifierPOPI = 58

    <EnumMember([Value]:="59")>
    <Description("UDI Household Driver Solution")>
    UDIHouseholdDriverSolution = 59

    <EnumMember([Value]:="60")>
    <Description("RAPA Liability and Physical Damage Symbols")>
    RapaLiabilityAndPhysicalDamageSymbols = 60

    <EnumMember([Value]:="61")>
    <Description("Coverage Verifier Contribution")>
    ISOVeriskCoverageVerifierContribution = 61

    <EnumMember([Value]:="62")>
    <Description("Dream Payments")>
    DreamPayments = 62

    <EnumMember([Value]:="63")>
    <Description("ImageRight URL Lookup")>
    ImageRightURLLookup = 63

    <EnumMember([Value]:="64")>
    <Description("Schedule Item Import")>
    ScheduleItemImport = 64

    <EnumMember([Value]:="65")>
    <Description("IAA Vehicle Salvage")>
    IAAVehicleSalvage = 65

    <EnumMember([Value]:="66")>
    <Description("Tranzpay")>
    Tranzpay = 66

    <EnumMember([Value]:="67")>
    <Description("Purge Quotes")>
    PurgeQuotes = 67

    <EnumMember([Value]:="68")>
    <Description("LexisNexis Vehicle History")>
    LexisNexisVehicleHistory = 68

    <EnumMember([Value]:="69")>
    <Description("LexisNexis Vehicle Build")>
    LexisNexisVehicleBuild = 69

    <EnumMember([Value]:="70")>
    <Description("LexisNexis OFAC Bridger Insight")>
    LexisNexisOFACBridgerInsight = 70

    <EnumMember([Value]:="71")>
    <Description("Fiserv DDP")>
    FiservDDP = 71

    ''' <summary>
    ''' The description adds a parenthesized abbreviation that the member name spells out instead.
    ''' </summary>
    <EnumMember([Value]:="72")>
    <Description("Insurance Verification System (IVS)")>
    InsuranceVerificationSystem = 72

    <EnumMember([Value]:="73")>
    <Description("Corvel MSP File")>
    CorvelMSPFile = 73

    <EnumMember([Value]:="74")>
    <Description("eDocs Download")>
    eDocsDownload = 74

    ''' <summary>
    ''' Several services appear twice, once plain and once with a Renewals suffix: 75/76, 78/79,
    ''' 80/81 and 83/84. In each pair the renewal variant is one higher and is a distinct value of
    ''' its own.
    ''' </summary>
    <EnumMember([Value]:="75")>
    <Description("LexisNexis MVR")>
    LexisNexisMVR = 75

    <EnumMember([Value]:="76")>
    <Description("LexisNexis MVR (Renewals)")>
    LexisNexisMVRRenewals = 76

    <EnumMember([Value]:="77")>
    <Description("Claims Download")>
    ClaimsDownload = 77

    <EnumMember([Value]:="78")>
    <Description("LexisNexis CLUE Auto")>
    LexisNexisCLUEAuto = 78

    <EnumMember([Value]:="79")>
    <Description("LexisNexis CLUE Auto (Renewals)")>
    LexisNexisCLUEAutoRenewals = 79

    <EnumMember([Value]:="80")>
    <Description("LexisNexis CLUE Property")>
    LexisNexisCLUEProperty = 80

    <EnumMember([Value]:="81")>
    <Description("LexisNexis CLUE Property (Renewals)")>
    LexisNexisCLUEPropertyRenewals = 81

    <EnumMember([Value]:="82")>
    <Description("CoreLogic Wildfire Risk Score")>
    CoreLogicWildfireRiskScore = 82

    <EnumMember([Value]:="83")>
    <Description("LexisNexis Auto Data Prefill")>
    LexisNexisAutoDataPrefill = 83

    ''' <summary>
    ''' 84 is the highest value, and declaration order matches numeric order throughout, so
    ''' Enum.GetValues lists the members in the order they are written.
    ''' </summary>
    <EnumMember([Value]:="84")>
    <Description("LexisNexis Auto Data Prefill (Renewals)")>
    LexisNexisAutoDataPrefillRenewals = 84
End Enum

End Namespace
