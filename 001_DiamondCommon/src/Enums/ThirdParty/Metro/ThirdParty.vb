' Defines numeric codes for each outside service's request kinds and result statuses, plus a few
' code lists those services use, grouped into one namespace per vendor. Every enum is marked for
' data contract serialization with an explicit contract name. Each member's EnumMember value is
' its own number written as a decimal string, so the serialized form is the number and not the
' member name. Some enums also carry Description text, which in the NCCI lists is a separate
' two-digit code rather than the enum's number. Type values never repeat across vendors, and
' neither do status values, although a type number can equal a status number.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.Metro

#Region "ThirdParty - MetroThirdPartyType"
    ''' <summary>
    ''' The contract name differs from the CLR name, so serialized data says MetroThirdPartyType
    ''' while code says ThirdPartyType. The VINtelligence namespace below declares another
    ''' ThirdPartyType, so code importing both namespaces must qualify which one it means.
    ''' </summary>
    <Serializable(), DataContract(Name:="MetroThirdPartyType")>
    Public Enum ThirdPartyType
        ''' <summary>
        ''' No member is 0, so a field of this type that was never assigned holds an undefined
        ''' value, and a data contract serializer refuses to write an enum value that has no
        ''' EnumMember. The same holds for every enum in this file that lacks a zero member.
        ''' </summary>
        <EnumMember(Value:="9")> ReportRequest = 9
        <EnumMember(Value:="10")> RealTimeOrderInquiry = 10
        <EnumMember(Value:="11")> BatchOrderInquiry = 11
    End Enum
#End Region

End Namespace

Namespace Enums.ThirdParty.Mitchell

#Region "ThirdParty - MitchellThirdPartyType"
    <Serializable(), DataContract(Name:="MitchellThirdPartyType")>
    Public Enum MitchellThirdPartyType
        ''' <summary>
        ''' The values 38 and 58 to 61 are not contiguous, but every number is explicit, so adding a
        ''' member between them shifts no other value.
        ''' </summary>
        <EnumMember(Value:="38")> MitchellMedical = 38
        <EnumMember(Value:="58")> MitchellAppraisalAssignment = 58
        <EnumMember(Value:="59")> MitchellAppraisalEvent = 59
        <EnumMember(Value:="60")> MitchellAppraisalGetFileList = 60
        <EnumMember(Value:="61")> MitchellAppraisalGetFile = 61
    End Enum
#End Region

#Region "ThirdParty - MitchellThirdPartyStatus"
    ''' <summary>
    ''' The wire value is the number, so renaming Sent, Completed or ErrorReceived in code changes
    ''' nothing already serialized, while changing a number does.
    ''' </summary>
    <Serializable(), DataContract(Name:="MitchellThirdPartyStatus")>
    Public Enum MitchellThirdPartyStatus
        <EnumMember(Value:="26")> Sent = 26
        <EnumMember(Value:="27")> Completed = 27
        <EnumMember(Value:="28")> ErrorReceived = 28
    End Enum
#End Region

#Region "ThirdParty - MitchellAppraisalResultType"
    ''' <summary>
    ''' NA is 0, which is the default of any unset field, so a new object reads as NA and serializes
    ''' as "0".
    ''' </summary>
    <Serializable(), DataContract(Name:="MitchellAppraisalResultType")>
    Public Enum MitchellAppraisalResultType
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> AppraisalPackage = 1
        <EnumMember(Value:="2")> TotalLossEvaluation = 2
    End Enum
#End Region

End Namespace

Namespace Enums.ThirdParty.MunichRE

#Region "ThirdParty - IRSThirdPartyType"
    ''' <summary>
    ''' The CLR name says IRS while the contract name says MunichRE. Serialized payloads use the
    ''' contract name, so renaming the enum in code leaves existing data readable.
    ''' </summary>
    <Serializable(), DataContract(Name:="MunichREThirdPartyType")> _
    Public Enum IRSThirdPartyType
        <EnumMember(Value:="70")> InDepthRegister = 70
        <EnumMember(Value:="71")> InDepthToken = 71
        <EnumMember(Value:="72")> InDepthEligibility = 72
        <EnumMember(Value:="73")> InDepthInDepth = 73
    End Enum
#End Region

#Region "ThirdParty - IRSThirdPartyStatus"
    ''' <summary>
    ''' This contract name is spelled MunichRe, with a lowercase e, unlike MunichREThirdPartyType
    ''' above. Data contract names are matched case-sensitively, so each spelling must stay exactly
    ''' as written.
    ''' </summary>
    <Serializable(), DataContract(Name:="MunichReThirdPartyStatus")> _
    Public Enum IRSThirdPartyStatus
        <EnumMember(Value:="67")> Success = 67
        <EnumMember(Value:="68")> Fail = 68
    End Enum
#End Region

End Namespace

Namespace Enums.ThirdParty.NCCI

#Region "ThirdParty - NCCI - TypeOfSettlementLossConditionCode"
    ''' <summary>
    ''' Member numbers count up from 0, while Description holds the two-digit code. For example,
    ''' StipulatedAward is 2 with code "03", and AggravationOfPriorWorkRelatedInjuries is 9 with
    ''' code "10", so formatting the number never produces the code.
    ''' </summary>
    <Serializable(), DataContract(Name:="TypeOfSettlementLossConditionCode")>
    Public Enum TypeOfSettlementLossConditionCode
        <EnumMember(Value:="0")><Description("00")> NA = 0
        ''' <summary>
        ''' Both NA and this member describe as "00", so mapping the text "00" back to a member by
        ''' its Description cannot tell the two apart.
        ''' </summary>
        <EnumMember(Value:="1")><Description("00")> ClaimNotSubjectToSettlement = 1
        <EnumMember(Value:="2")><Description("03")> StipulatedAward = 2
        <EnumMember(Value:="3")><Description("04")> FindingsAndAward = 3
        <EnumMember(Value:="4")><Description("05")> DismissalOrTakeNothing = 4
        <EnumMember(Value:="5")><Description("06")> CompromiseSettlement = 5
        <EnumMember(Value:="6")><Description("07")> NoSafetyDevices = 6
        <EnumMember(Value:="7")><Description("08")> ExemplaryDamages = 7
        <EnumMember(Value:="8")><Description("09")> AllOtherSettlements = 8
        <EnumMember(Value:="9")><Description("10")> AggravationOfPriorWorkRelatedInjuries = 9
    End Enum
#End Region

#Region "ThirdParty - NCCI - ActLossConditionCode"
    ''' <summary>
    ''' The Description codes follow the member numbers from 0 to 5 and then jump: member 6 carries
    ''' "08", so the codes "06" and "07" have no member here.
    ''' </summary>
    <Serializable(), DataContract(Name:="ActLossConditionCode")>
    Public Enum ActLossConditionCode
        <EnumMember(Value:="0")> <Description("00")> NA = 0
        <EnumMember(Value:="1")> <Description("01")> State_Act_Or_Federal_Act_Excluding_USL_HW_And_Federal_Mine_Safety_And_Health_Act = 1
        <EnumMember(Value:="2")> <Description("02")> USL_HW_F_Classes_And_USL_HW_Coverage_On_Non_F_Classes = 2
        <EnumMember(Value:="3")> <Description("03")> Federal_Mine_Safety_And_Health_Act_Only = 3
        <EnumMember(Value:="4")> <Description("04")> Federal_Mine_Safety_And_Health_Act_And_The_State_Act = 4
        <EnumMember(Value:="5")> <Description("05")> Oil_Gas_And_Other_Mineral_Operations_On_Or_Over_Water = 5
        <EnumMember(Value:="6")> <Description("08")> USL_HW_Act_For_Oil_Gas_Or_Other_Mineral_Operations_On_Or_Over_Water = 6
    End Enum
#End Region

#Region "ThirdParty - NCCI - ClaimTransactionBenefitTypeCode"
    ''' <summary>
    ''' The numbers run from 0 to 21 with no gaps, while the Description codes skip ahead.
    ''' TemporaryTotalDisabilityBenefits is 5 with "05", but DisfigurementBenefits is 6 with "09",
    ''' and the last member, 21, carries "99". Formatting the number as two digits would give "06"
    ''' for disfigurement, not "09".
    ''' </summary>
    <Serializable(), DataContract(Name:="ClaimTransactionBenefitTypeCode")>
    Public Enum ClaimTransactionBenefitTypeCode
        <EnumMember(Value:="0")> <Description("00")> NA = 0
        <EnumMember(Value:="1")> <Description("01")> DeathBenefits = 1
        <EnumMember(Value:="2")> <Description("02")> PermanentTotalDisabilityBenefits = 2
        <EnumMember(Value:="3")> <Description("03")> ScheduledPermanentPartialDisabilityBenefits = 3
        <EnumMember(Value:="4")> <Description("04")> UnscheduledPermanentPartialDisabilityBenefits = 4
        <EnumMember(Value:="5")> <Description("05")> TemporaryTotalDisabilityBenefits = 5
        <EnumMember(Value:="6")> <Description("09")> DisfigurementBenefits = 6
        <EnumMember(Value:="7")> <Description("11")> TemporaryPartialDisabilityBenefits = 7
        <EnumMember(Value:="8")> <Description("12")> EmployersLiability = 8
        <EnumMember(Value:="9")> <Description("15")> SupplementalBenefits = 9
        <EnumMember(Value:="10")> <Description("20")> ClaimantLegalAmountPaid = 10
        <EnumMember(Value:="11")> <Description("30")> IndemnityRecoveryReimbursementAmountThirdPartyActions = 11
        <EnumMember(Value:="12")> <Description("31")> IndemnityRecoveryReimbursementAmountStateAdministeredFunds = 12
        <EnumMember(Value:="13")> <Description("48")> PenaltiesAssessmentsInterest = 13
        <EnumMember(Value:="14")> <Description("49")> IndemnityandMedicalCombined = 14
        <EnumMember(Value:="15")> <Description("50")> OtherSpecifiedIndemnityBenefits = 15
        <EnumMember(Value:="16")> <Description("60")> VocationalRehabilitationEvaluationBenefitCosts = 16
        <EnumMember(Value:="17")> <Description("61")> VocationalRehabilitationEducationBenefitCosts = 17
        <EnumMember(Value:="18")> <Description("62")> VocationalRehabilitationMaintenanceBenefitCosts = 18
        <EnumMember(Value:="19")> <Description("63")> VocationalRehabilitationPaymentNOC = 19
        <EnumMember(Value:="20")> <Description("79")> LumpSumIncludingMultipleIndemnity = 20
        <EnumMember(Value:="21")> <Description("99")> OtherIndemnityBenefitsNotOtherwiseSpecified = 21
    End Enum

#End Region

#Region "ThirdParty - NCCI - WorkersCompCoverageType"
    ''' <summary>
    ''' Here Description is display text rather than a code. EmployersLiability is 3 here but 8 in
    ''' ClaimTransactionBenefitTypeCode, so a cast between the two enums maps to the wrong member.
    ''' </summary>
    <Serializable(), DataContract(Name:="WorkersCompCoverageType")>
    Public Enum WorkersCompCoverageType
        <EnumMember(Value:="0")> <Description("N/A")> NA = 0
        <EnumMember(Value:="1")> <Description("Indemnity")> Indemnity = 1
        <EnumMember(Value:="2")> <Description("Medical")> Medical = 2
        <EnumMember(Value:="3")> <Description("Employers Liability")> EmployersLiability = 3
    End Enum
#End Region

End Namespace

Namespace Enums.ThirdParty.NationalRiskServices

#Region "ThirdParty - NRSThirdPartyType"
    ''' <summary>
    ''' The values 80 to 83 are also the Xactware status numbers, so a bare stored number has
    ''' meaning only together with the enum it was stored as.
    ''' </summary>
    <Serializable(), DataContract(Name:="NRSThirdPartyType")> _
    Public Enum NRSThirdPartyType
        <EnumMember(Value:="80")> RequestForInspection = 80
        <EnumMember(Value:="81")> AccessKey = 81
        <EnumMember(Value:="82")> CompletedInspectionList = 82
        <EnumMember(Value:="83")> FileByTrackingNumber = 83
        <EnumMember(Value:="84")> ExportedFlag = 84
    End Enum
#End Region

#Region "ThirdParty - NRSThirdPartyStatus"
    ''' <summary>
    ''' Unlike most status enums in this file, this one has Queued and Cancelled states as well as
    ''' Sent, Completed and ErrorReceived. Its numbers run contiguously from 69 to 73.
    ''' </summary>
    <Serializable(), DataContract(Name:="NRSThirdPartyStatus")> _
    Public Enum NRSThirdPartyStatus
        <EnumMember(Value:="69")> Queued = 69
        <EnumMember(Value:="70")> Sent = 70
        <EnumMember(Value:="71")> Completed = 71
        <EnumMember(Value:="72")> Cancelled = 72
        <EnumMember(Value:="73")> ErrorReceived = 73
    End Enum

#End Region

End Namespace

Namespace Enums.ThirdParty.Netsuite

#Region "ThirdParty - Netsuite - NetsuiteThirdPartyType"
    ''' <summary>
    ''' This enum has a single member, so 39 is its only defined value and every other number,
    ''' including the default 0, is undefined.
    ''' </summary>
    <Serializable(), DataContract(Name:="NetsuiteThirdPartyType")>
    Public Enum NetsuiteThirdPartyType
        <EnumMember(Value:="39")> NetsuiteJournalEntryAdd = 39
    End Enum
#End Region

End Namespace

Namespace Enums.ThirdParty.PitneyBowes

#Region "ThirdParty - PitneyBowesThirdPartyType"
    <Serializable(), DataContract(Name:="PitneyBowesThirdPartyType")>
    Public Enum PitneyBowesThirdPartyType
        ''' <summary>
        ''' The two request kinds use the non-adjacent numbers 37 and 45. Each is explicit, so their
        ''' declaration order does not matter.
        ''' </summary>
        <EnumMember(Value:="37")> PBSpectrumAddressVerification = 37
        <EnumMember(Value:="45")> PBSpectrumGeoTax = 45
    End Enum
#End Region

#Region "ThirdParty - GeoTaxSource"
    ''' <summary>
    ''' The attributes are split over two lines but act the same as the combined form on the other
    ''' enums. Numbering starts at 1, so an unset field holds 0, which names no source.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="GeoTaxSource")>
    Public Enum GeoTaxSource
        <EnumMember(Value:="1")> ThirdParty = 1
        <EnumMember(Value:="2")> LocalLookup = 2
        <EnumMember(Value:="3")> ManualLookup = 3
    End Enum
#End Region

#Region "ThirdParty - PitneyBowesThirdPartyStatus"
    ''' <summary>
    ''' CopiedForward also appears in the TransUnion and SambaSafety status enums, as 17 and 59.
    ''' Members with the same name are therefore not interchangeable by number or by cast.
    ''' </summary>
    <Serializable(), DataContract(Name:="PitneyBowesThirdPartyStatus")>
    Public Enum PitneyBowesThirdPartyStatus
        <EnumMember(Value:="22")> Sent = 22
        <EnumMember(Value:="23")> Completed = 23
        <EnumMember(Value:="24")> ErrorReceived = 24
        <EnumMember(Value:="25")> CopiedForward = 25
    End Enum
#End Region

End Namespace

Namespace Enums.ThirdParty.PropertyRiskInfo

#Region "ThirdParty - PropertyRiskThirdPartyType"
    ''' <summary>
    ''' The numbers come in separate blocks: 108 to 110, 121, 160 to 162, and 193 to 198. Only the
    ''' two CLUE members carry Description text, so any display that relies on Description has text
    ''' for those two alone.
    ''' </summary>
    <Serializable(), DataContract(Name:="PropertyRiskThirdPartyType")>
    Public Enum PropertyRiskThirdPartyType
        <EnumMember(Value:="108")> HazardHubRiskData = 108
        <EnumMember(Value:="109")> SpatialKeyPropertyRiskData = 109
        <EnumMember(Value:="110")> SDIISinkHole = 110
        <EnumMember(Value:="121")> SwissReCatServerUSFloodPropertyRiskData = 121
        <EnumMember(Value:="160")> SpatialKeyPropertyRiskDataToken = 160
        <EnumMember(Value:="161")> SpatialKeyPropertyRiskDataGeoCode = 161
        <EnumMember(Value:="162")> SpatialKeyPropertyRiskDataModel = 162
        <EnumMember(Value:="193")> <Description("LexisNexis CLUE Property")> LexisNexisCLUEProperty = 193
        <EnumMember(Value:="194")> <Description("LexisNexis CLUE Property (Renewals)")> LexisNexisCLUEPropertyRenewals = 194
        <EnumMember(Value:="195")> CoreLogicToken = 195
        <EnumMember(Value:="196")> CoreLogicGeoCode = 196
        <EnumMember(Value:="197")> CoreLogicWildFireRiskScore = 197
        <EnumMember(Value:="198")> CoreLogicGeneratePDF = 198
    End Enum

#End Region

#Region "ThirdParty - PropertyRiskThirdPartyStatus"
    ''' <summary>
    ''' The members are declared with 94 before 93, but Enum.GetValues returns them sorted by value,
    ''' so Success comes first in any list built that way.
    ''' </summary>
    <Serializable(), DataContract(Name:="PropertyRiskThirdPartyStatus")>
    Public Enum PropertyRiskThirdPartyStatus
        <EnumMember(Value:="94")> ErrorOccurred = 94
        <EnumMember(Value:="93")> Success = 93
    End Enum
#End Region

End Namespace

Namespace Enums.ThirdParty.RedMountain

#Region "ThirdParty - RedMountainThirdPartyStatus"
    ''' <summary>
    ''' There are only two outcomes, with no Sent or Queued state. The failure member is named
    ''' Errored here rather than ErrorReceived.
    ''' </summary>
    <Serializable(), DataContract(Name:="RedMountainThirdPartyStatus")>
    Public Enum RedMountainThirdPartyStatus
        <EnumMember(Value:="78")> Completed = 78
        <EnumMember(Value:="79")> Errored = 79
    End Enum
#End Region

#Region "ThirdParty - RedMountainThirdPartyType"
    <Serializable(), DataContract(Name:="RedMountainThirdPartyType")>
    Public Enum RedMountainThirdPartyType
        <EnumMember(Value:="88")> AutoCheckFullVehicleHistory = 88
        <EnumMember(Value:="89")> AutoCheckRiskCalculation = 89
    End Enum
#End Region

End Namespace

Namespace Enums.ThirdParty.SambaSafety

#Region "ThirdParty - SambaSafety - ThirdPartyType"
    ''' <summary>
    ''' 136 sits far from the 62 to 65 block. Because every value is explicit, where
    ''' LicenseDiscovery appears in the list does not affect its number.
    ''' </summary>
    <Serializable(), DataContract(Name:="SambaSafetyThirdPartyType")>
    Public Enum SambaSafetyThirdPartyType
        <EnumMember(Value:="62")> SambaSafetyADRConnectOrderInteractive = 62
        <EnumMember(Value:="63")> SambaSafetyADRConnectSendOrders = 63
        <EnumMember(Value:="64")> SambaSafetyADRConnectReceiveRecords = 64
        <EnumMember(Value:="65")> SambaSafetyADRConnectChangePassword = 65
        <EnumMember(Value:="136")> SambaSafetyADRConnectLicenseDiscovery = 136
    End Enum
#End Region

#Region "ThirdParty - SambaSafety - ThirdPartyStatus"
    ''' <summary>
    ''' The six statuses are contiguous from 56 to 61. Queued is last both in declaration and in
    ''' number, although it names the earliest state.
    ''' </summary>
    <Serializable(), DataContract(Name:="SambaSafetyThirdPartyStatus")>
    Public Enum SambaSafetyThirdPartyStatus
        <EnumMember(Value:="56")> Sent = 56
        <EnumMember(Value:="57")> Completed = 57
        <EnumMember(Value:="58")> ErrorReceived = 58
        <EnumMember(Value:="59")> CopiedForward = 59
        <EnumMember(Value:="60")> Deleted = 60
        <EnumMember(Value:="61")> Queued = 61
    End Enum
#End Region

#Region "ThirdParty - SambaSafety - ViolationHistoryPeriod"
    ''' <summary>
    ''' The members are declared in the order 0, 3, 1, 6, but Enum.GetValues and Enum.GetNames sort
    ''' by value, giving Standard, OneYear, ThreeYear, LastSix. Standard is 0 and therefore the
    ''' default of an unset field.
    ''' </summary>
    <Serializable(), DataContract(Name:="SambaSafetyViolationHistoryPeriod")>
    Public Enum SambaSafetyViolationHistoryPeriod
        <EnumMember(Value:="0")> Standard = 0
        <EnumMember(Value:="3")> ThreeYear = 3
        <EnumMember(Value:="1")> OneYear = 1
        <EnumMember(Value:="6")> LastSix = 6
    End Enum
#End Region

End Namespace

Namespace Enums.ThirdParty.TigerRisk

#Region "ThirdParty - TigerRisk - TigerRiskThirdPartyType"
    <Serializable(), DataContract(Name:="TigerRiskThirdPartyType")>
    Public Enum TigerRiskThirdPartyType
        ''' <summary>
        ''' TigerCQ is the only member, so 85 is the only value that serializes.
        ''' </summary>
        <EnumMember(Value:="85")> TigerCQ = 85
    End Enum
#End Region

End Namespace

Namespace Enums.ThirdParty.TransUnion

#Region "ThirdParty - TransUnionThirdPartyStatus"
    ''' <summary>
    ''' Deleted jumps to 34 after the 14 to 17 block. The value is set explicitly, so adding members
    ''' after it never renumbers it.
    ''' </summary>
    <Serializable(), DataContract(Name:="TransUnionThirdPartyStatus")>
    Public Enum TransUnionThirdPartyStatus
        <EnumMember(Value:="14")> Sent = 14
        <EnumMember(Value:="15")> Completed = 15
        <EnumMember(Value:="16")> ErrorReceived = 16
        <EnumMember(Value:="17")> CopiedForward = 17
        <EnumMember(Value:="34")> Deleted = 34
    End Enum
#End Region

#Region "ThirdParty - TransUnionThirdPartyType"
    ''' <summary>
    ''' Only the two later members carry Description text. TransUnionCredit and
    ''' TransUnionVehicleHistory have none.
    ''' </summary>
    <Serializable(), DataContract(Name:="TransUnionThirdPartyType")>
    Public Enum TransUnionThirdPartyType
        <EnumMember(Value:="19")> TransUnionCredit = 19
        <EnumMember(Value:="41")> TransUnionVehicleHistory = 41
        <EnumMember(Value:="87")> <Description("TransUnion Driver Risk Alert")> DriverRiskAlert = 87
        <EnumMember(Value:="99")> <Description("TransUnion RVP Driver Search")> RVPDriverSearch = 99
    End Enum
#End Region

#Region "ThirdParty - TransUnion - FileHitIndicatorType"
    ''' <summary>
    ''' NA is -1 so that 0 can mean None. Since the default of an unset field is 0, an uninitialised
    ''' value reads as None, not NA. Enum.GetValues orders members by unsigned magnitude, so -1 is
    ''' listed after 17.
    ''' </summary>
    <Serializable(), DataContract(Name:="FileHitIndicatorType")>
    Public Enum FileHitIndicatorType
        <EnumMember(Value:="-1")> NA = -1
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> RegularHit = 1
        <EnumMember(Value:="2")> CaliforniaHit = 2
        <EnumMember(Value:="3")> RegularNoHit = 3
        <EnumMember(Value:="4")> CaliforniaNoHit = 4
        <EnumMember(Value:="5")> SubjectHit = 5
        <EnumMember(Value:="6")> Clear = 6
        <EnumMember(Value:="7")> Hit = 7
        <EnumMember(Value:="8")> NoHit = 8
        <EnumMember(Value:="9")> FraudHit = 9
        <EnumMember(Value:="10")> FraudNoHit = 10
        <EnumMember(Value:="11")> PrivateNoHit = 11
        <EnumMember(Value:="12")> ResidentialNoHit = 12
        <EnumMember(Value:="13")> BusinessNoHit = 13
        <EnumMember(Value:="14")> NoNameHit = 14
        <EnumMember(Value:="15")> NonMailableNoHit = 15
        ''' <summary>
        ''' The brackets are needed because Error is a Visual Basic keyword. The member's name is
        ''' still Error for ToString, Enum.Parse and Enum.GetNames.
        ''' </summary>
        <EnumMember(Value:="16")> [Error] = 16
        <EnumMember(Value:="17")> Unknown = 17
    End Enum
#End Region

#Region "ThirdParty - TransUnion - MisMatchType"
    ''' <summary>
    ''' No member is 0, so 0 is not a valid mismatch kind and must not be used to mean "no
    ''' mismatch".
    ''' </summary>
    <Serializable(), DataContract(Name:="MisMatchType")>
    Public Enum MisMatchType
        <EnumMember(Value:="1")> SSN = 1
        <EnumMember(Value:="2")> Surname = 2
        <EnumMember(Value:="3")> ZipCode = 3
        <EnumMember(Value:="4")> Address = 4
        <EnumMember(Value:="5")> recordedInquiries = 5
    End Enum
#End Region

#Region "ThirdParty - TransUnion - NoScoreReasonType"
    ''' <summary>
    ''' This enum follows the same pattern as FileHitIndicatorType: an unset field is None (0), and
    ''' NA (-1) has to be assigned explicitly.
    ''' </summary>
    <Serializable(), DataContract(Name:="NoScoreReasonType")>
    Public Enum NoScoreReasonType
        <EnumMember(Value:="-1")> NA = -1
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> SubjectDeceased = 1
        <EnumMember(Value:="2")> InsufficientCredit = 2
        <EnumMember(Value:="3")> NotProcessed = 3
        <EnumMember(Value:="4")> RequirementsNotMet = 4
        <EnumMember(Value:="5")> CascadingModel = 5
        <EnumMember(Value:="6")> MissingRequiredRiskModels = 6
        <EnumMember(Value:="7")> UnknownReason = 7
    End Enum
#End Region

#Region "ThirdParty - TransUnion - RVPImportedStatusType"
    ''' <summary>
    ''' Each member's Description is spaced display text. For example, ManuallyImported shows as
    ''' "Manually Imported". NA is 0 and so is the default.
    ''' </summary>
    <Serializable(), DataContract(Name:="RVPImportedStatusType")>
    Public Enum RVPImportedStatusType
        <EnumMember(Value:="0")>
        <Description("N/A")>
        NA = 0
        <EnumMember(Value:="1")>
        <Description("Reported")>
        Reported = 1
        <EnumMember(Value:="2")>
        <Description("Imported")>
        Imported = 2
        <EnumMember(Value:="3")>
        <Description("Manually Imported")>
        ManuallyImported = 3
        <EnumMember(Value:="4")>
        <Description("Rejected")>
        Rejected = 4
        <EnumMember(Value:="5")>
        <Description("Duplicate")>
        Duplicate = 5
    End Enum
#End Region

End Namespace

Namespace Enums.ThirdParty.VINtelligence

#Region "ThirdParty - VINtelligence - ThirdPartyType"
    ''' <summary>
    ''' The contract name here is plain ThirdPartyType, the same as the CLR name. The default data
    ''' contract namespace comes from the CLR namespace, which keeps this contract apart from the
    ''' Metro enum of the same CLR name.
    ''' </summary>
    <Serializable(), DataContract(Name:="ThirdPartyType")>
    Public Enum ThirdPartyType
        <EnumMember(Value:="117")> GetMakes = 117
        <EnumMember(Value:="118")> DecodeVin = 118
        <EnumMember(Value:="119")> GetModels = 119
        <EnumMember(Value:="120")> GetVinPrefixes = 120
    End Enum
#End Region

#Region "ThirdParty - VINtelligence - ThirdPartyStatus"
    ''' <summary>
    ''' The Xactware enum below uses the same contract name, ThirdPartyStatus. The two are told
    ''' apart only by their default contract namespaces, which come from their different CLR
    ''' namespaces.
    ''' </summary>
    <Serializable(), DataContract(Name:="ThirdPartyStatus")>
    Public Enum ThirdPartyStatus
        <EnumMember(Value:="99")> Completed = 99
        <EnumMember(Value:="100")> ErrorReceived = 100
    End Enum
#End Region

End Namespace

Namespace Enums.ThirdParty.Xactware

#Region "ThirdParty - Xactware - ThirdPartyStatus"
    ''' <summary>
    ''' Moving either ThirdPartyStatus enum into the other's namespace would clash on both the CLR
    ''' name and the contract name.
    ''' </summary>
    <Serializable(), DataContract(Name:="ThirdPartyStatus")>
    Public Enum ThirdPartyStatus
        <EnumMember(Value:="80")> Sent = 80
        <EnumMember(Value:="81")> Completed = 81
        <EnumMember(Value:="82")> ErrorReceived = 82
        <EnumMember(Value:="83")> Deleted = 83
    End Enum
#End Region

#Region "ThirdParty - Xactware - ClaimAppraisalStatus"
    ''' <summary>
    ''' NA is 0, so a claim appraisal status that was never assigned reads as NA rather than Open.
    ''' </summary>
    <Serializable(), DataContract(Name:="ClaimAppraisalStatus")>
    Public Enum ClaimAppraisalStatus
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> Open = 1
        <EnumMember(Value:="2")> Complete = 2
        <EnumMember(Value:="3")> Canceled = 3
    End Enum
#End Region


#Region "ThirdParty - Xactware - AssignmentType"
    ''' <summary>
    ''' Numbering starts at 1, so an unset field holds 0, which names no assignment kind.
    ''' </summary>
    <Serializable(), DataContract(Name:="AssignmentType")>
    Public Enum AssignmentType
        <EnumMember(Value:="1")> Initial = 1
        <EnumMember(Value:="2")> Supplement = 2
        <EnumMember(Value:="3")> ICC = 3
    End Enum
#End Region

#Region "ThirdParty - Xactware - StatusExportType"
    ''' <summary>
    ''' Here 0 is Received, a real state, so an unset field reads as Received, and NA must be set
    ''' explicitly to -1. The numbers have gaps, for example 8 to 12 and 31 to 40. Enum.Parse of "9"
    ''' still succeeds but yields a value with no member.
    ''' </summary>
    <Serializable(), DataContract(Name:="StatusExportType")>
    Public Enum StatusExportType
        <EnumMember(Value:="-1")> NA = -1
        <EnumMember(Value:="0")> Received = 0
        <EnumMember(Value:="1")> InAssignmentQueue = 1
        <EnumMember(Value:="2")> NotificationPending = 2
        <EnumMember(Value:="3")> Notified = 3
        <EnumMember(Value:="4")> Delivered = 4
        <EnumMember(Value:="5")> CustomerContacted = 5
        <EnumMember(Value:="6")> SiteInspected = 6
        <EnumMember(Value:="7")> EstimateReceived = 7
        <EnumMember(Value:="8")> CorrectionReceived = 8
        <EnumMember(Value:="12")> Canceled = 12
        <EnumMember(Value:="15")> Reassigned = 15
        <EnumMember(Value:="25")> ReviewerAssigned = 25
        <EnumMember(Value:="28")> ReviewAccepted = 28
        <EnumMember(Value:="31")> Reviewed = 31
        <EnumMember(Value:="40")> QARejected = 40
        <EnumMember(Value:="45")> QAApproved = 45
        <EnumMember(Value:="52")> ClientApproved = 52
        <EnumMember(Value:="53")> ClientRejected = 53
        <EnumMember(Value:="80")> FileClosed = 80
        <EnumMember(Value:="81")> FileReopened = 81
    End Enum
#End Region

#Region "ThirdParty - Xactware - RcvAcvType"
    ''' <summary>
    ''' NA is 0, so the default is neither replacement cost nor actual cash value; RCV is 1 and ACV
    ''' is 2.
    ''' </summary>
    <Serializable(), DataContract(Name:="RcvAcvType")>
    Public Enum RcvAcvType
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> RCV = 1
        <EnumMember(Value:="2")> ACV = 2
    End Enum
#End Region

End Namespace
