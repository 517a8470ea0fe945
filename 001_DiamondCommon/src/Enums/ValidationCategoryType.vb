' Validation categories numbered 1 to 86 with no gaps, each EnumMember string equal to its own
' number. To add a category, give it the next free number, 87, with EnumMember "87". Reusing a
' number would make two names share one value, and Enum.GetName and ToString could then return
' either name for it.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="ValidationCategoryType")> _
Public Enum ValidationCategoryType
    ''' <summary>
    ''' No member is 0, so a field left at its default has no EnumMember and the data contract
    ''' serializer rejects it. A category must be set before such a value is serialized.
    ''' </summary>
    <EnumMember(Value:="1")> TransactionType = 1
    <EnumMember(Value:="2")> PolicyLevelLimits = 2
    <EnumMember(Value:="3")> Coverages = 3
    <EnumMember(Value:="4")> PersonalLiability = 4
    <EnumMember(Value:="5")> AutoLiability = 5
    <EnumMember(Value:="6")> RecreationalVehicleLiability = 6
    <EnumMember(Value:="7")> WatercraftLiability = 7
    <EnumMember(Value:="8")> InvestmentLiability = 8
    <EnumMember(Value:="9")> ProfessionalLiability = 9
    <EnumMember(Value:="10")> AircraftLiability = 10
    <EnumMember(Value:="11")> AdditionalInsured = 11
    <EnumMember(Value:="12")> Applicant = 12
    <EnumMember(Value:="13")> Oden = 13
    <EnumMember(Value:="14")> BillTo = 14
    <EnumMember(Value:="15")> EffectiveExpirationDate = 15
    <EnumMember(Value:="16")> Producer = 16
    <EnumMember(Value:="17")> ReferredBy = 17
    <EnumMember(Value:="18")> Workflow = 18
    <EnumMember(Value:="19")> PolicyTerm = 19
    <EnumMember(Value:="20")> PayPlan = 20
    <EnumMember(Value:="21")> BillMethod = 21
    <EnumMember(Value:="22")> ClaimsCheck = 22
    <EnumMember(Value:="23")> Claims = 23
    <EnumMember(Value:="24")> TransactionReason = 24
    <EnumMember(Value:="25")> PolicyType = 25
    <EnumMember(Value:="26")> OtherCarrier = 26
    <EnumMember(Value:="27")> LegalNotice = 27
    <EnumMember(Value:="28")> TransactionRemarks = 28
    <EnumMember(Value:="29")> Authority = 29
    <EnumMember(Value:="30")> DueDays = 30
    <EnumMember(Value:="31")> LeadDays = 31
    <EnumMember(Value:="32")> PolicyLinkNumber = 32
    <EnumMember(Value:="33")> RecordOnly = 33
    <EnumMember(Value:="34")> IssuanceMessage = 34
    <EnumMember(Value:="35")> CTRIRF = 35
    <EnumMember(Value:="36")> UnderwritingQuestions = 36
    <EnumMember(Value:="37")> Location = 37
    <EnumMember(Value:="38")> Driver = 38
    <EnumMember(Value:="39")> Vehicle = 39
    ''' <summary>
    ''' DriverCoverages, VehicleCoverages and PolicyCoverages (40 to 42) are values distinct from
    ''' Coverages at 3, so a comparison against Coverages does not match them.
    ''' </summary>
    <EnumMember(Value:="40")> DriverCoverages = 40
    <EnumMember(Value:="41")> VehicleCoverages = 41
    <EnumMember(Value:="42")> PolicyCoverages = 42
    <EnumMember(Value:="43")> PolicyCredits = 43
    ''' <summary>
    ''' Operator is a Visual Basic keyword, so the brackets are needed to use it as a member name.
    ''' The member's name, as returned by ToString and accepted by Enum.Parse, is plain Operator.
    ''' </summary>
    <EnumMember(Value:="44")> [Operator] = 44
    <EnumMember(Value:="45")> Watercraft = 45
    <EnumMember(Value:="46")> AttachedMotor = 46
    <EnumMember(Value:="47")> Trailer = 47
    <EnumMember(Value:="48")> UnAttachedMotor = 48
    <EnumMember(Value:="49")> WatercraftCoverage = 49
    <EnumMember(Value:="50")> MotorCoverage = 50
    <EnumMember(Value:="51")> LossHistory = 51
    <EnumMember(Value:="52")> AccidentsViolations = 52
    <EnumMember(Value:="53")> AgencyFlags = 53
    ''' <summary>
    ''' OtherStructure at 54 is a separate value from FarmStructuresOtherStructures and the
    ''' OtherStructures variants at 66 to 69 and 79.
    ''' </summary>
    <EnumMember(Value:="54")> OtherStructure = 54
    <EnumMember(Value:="55")> OptionalCoverage = 55
    <EnumMember(Value:="56")> CreditsAndDebits = 56
    <EnumMember(Value:="57")> PropertyDescription = 57
    <EnumMember(Value:="58")> PrintLocation = 58
    <EnumMember(Value:="59")> Policyholder1Name = 59
    <EnumMember(Value:="60")> Policyholder2Name = 60
    <EnumMember(Value:="61")> BillingAddresseeName = 61
    <EnumMember(Value:="62")> PolicyholderAddress = 62
    <EnumMember(Value:="63")> BillingAddress = 63
    <EnumMember(Value:="64")> AdditionalInterest = 64
    <EnumMember(Value:="65")> FarmStructures = 65
    <EnumMember(Value:="66")> FarmStructuresOtherStructures = 66
    <EnumMember(Value:="67")> OtherStructuresAdditional = 67
    <EnumMember(Value:="68")> OtherStructuresSpecific = 68
    <EnumMember(Value:="69")> OtherStructuresRented = 69
    <EnumMember(Value:="70")> AdditionalDwellings = 70
    <EnumMember(Value:="71")> FarmersPersonalLiability = 71
    <EnumMember(Value:="72")> SecondaryLiability = 72
    <EnumMember(Value:="73")> ResidentialBusiness = 73
    <EnumMember(Value:="74")> RecreationalMotorVehicles = 74
    <EnumMember(Value:="75")> PriorCarrier = 75
    <EnumMember(Value:="76")> OtherInsuredLocation = 76
    <EnumMember(Value:="77")> PermittedIncidentalOccupancy = 77
    <EnumMember(Value:="78")> IncreasedPersonalProperty = 78
    <EnumMember(Value:="79")> OtherStructuresIncreasedLimits = 79
    <EnumMember(Value:="80")> BuildingAdditions = 80
    <EnumMember(Value:="81")> SpecificStructures = 81
    <EnumMember(Value:="82")> WindstormOrHailCoverages = 82
    <EnumMember(Value:="83")> MineSubsidence = 83
    <EnumMember(Value:="84")> EFTAccountInfo = 84
    <EnumMember(Value:="85")> ThirdPartyDesignee = 85
    ''' <summary>
    ''' StudentAwayAtSchool at 86 is the highest value; Enum.IsDefined returns False for 87 and for
    ''' 0.
    ''' </summary>
    <EnumMember(Value:="86")> StudentAwayAtSchool = 86
End Enum
End Namespace
