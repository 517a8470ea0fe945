' Enumerates the kinds of data a web control can be bound to, from applicants, drivers and
' vehicles through coverages and liabilities to notes, attachments and claim items. Each member's
' EnumMember string equals its number, so the serialized form and the numeric value agree. NA at
' -1 sits outside the non-negative range as a separate marker. The type's zero default is
' AccidentViolation rather than NA.
Imports System.Runtime.Serialization
Namespace Enums.Web
    ''' <summary>
    ''' Used to specify types in the web control datasource.
    ''' </summary>
    ''' <remarks>See Ralrolor.WorkController.GetWebControls(intDataType, intProductVersionId)</remarks>
    <Serializable()> _
    <DataContract(Name:="WebControlDataType")> _
    Public Enum WebControlDataType
        ''' <summary>
        ''' NA is the only negative value; a variable never assigned holds 0, which reads as
        ''' AccidentViolation, so code that wants NA has to set it explicitly.
        ''' </summary>
        <EnumMember(Value:="-1")> NA = -1
        <EnumMember(Value:="0")> AccidentViolation = 0
        <EnumMember(Value:="1")> Acreage = 1
        <EnumMember(Value:="2")> AdditionalInterest = 2
        <EnumMember(Value:="3")> AdditionalInterestList = 3
        <EnumMember(Value:="4")> Applicant = 4
        <EnumMember(Value:="5")> Driver = 5
        <EnumMember(Value:="6")> FarmPropertyOptionalCoverage = 6
        <EnumMember(Value:="7")> InlandMarine = 7
        <EnumMember(Value:="8")> LOB = 8
        <EnumMember(Value:="9")> Location = 9
        <EnumMember(Value:="10")> LossHistory = 10
        ''' <summary>
        ''' Operator is bracketed because it is a Visual Basic keyword.
        ''' </summary>
        <EnumMember(Value:="11")> [Operator] = 11
        <EnumMember(Value:="12")> OptionalCoverageE = 12
        <EnumMember(Value:="13")> ResidenceName = 13
        <EnumMember(Value:="14")> RVWatercraft = 14
        <EnumMember(Value:="15")> ScheduledItem = 15
        <EnumMember(Value:="16")> ScheduledPersonalProperty = 16
        <EnumMember(Value:="17")> RVWatercraftMotor = 17
        <EnumMember(Value:="18")> Vehicle = 18
        <EnumMember(Value:="19")> Exclusion = 19
        <EnumMember(Value:="20")> HouseholdMember = 20
        <EnumMember(Value:="21")> HomeBasedBusiness = 21
        <EnumMember(Value:="22")> Coverage = 22
        <EnumMember(Value:="23")> AdditionalInsured = 23
        <EnumMember(Value:="24")> BarnBuilding = 24
        <EnumMember(Value:="25")> Modifier = 25
        <EnumMember(Value:="26")> SectionICoverage = 26
        <EnumMember(Value:="27")> SectionIICoverage = 27
        <EnumMember(Value:="28")> SectionIandIICoverage = 28
        <EnumMember(Value:="29")> HomeBasedBusinessPropertyCoverage = 29
        <EnumMember(Value:="30")> HomeBasedBusinessLiabilityCoverage = 30
        <EnumMember(Value:="31")> RVWatercraftTrailer = 31
        <EnumMember(Value:="32")> RVWatercraftEquipment = 32
        <EnumMember(Value:="33")> SectionCoverage = 33
        <EnumMember(Value:="34")> MultipleCarrier = 34
        <EnumMember(Value:="35")> RiskGradeSelection = 35
        <EnumMember(Value:="36")> IncomeLoss = 36
        <EnumMember(Value:="37")> IncidentalCoverages = 37
        <EnumMember(Value:="38")> SupplementalCoverages = 38
        <EnumMember(Value:="39")> PolicyLevel = 39
        ''' <summary>
        ''' No member uses 40: the values jump from PolicyLevel at 39 straight to 41 here.
        ''' </summary>
        <EnumMember(Value:="41")> UnScheduledPersonalProperty = 41
        <EnumMember(Value:="42")> PeakSeason = 42
        <EnumMember(Value:="43")> OptionalCoverage = 43
        <EnumMember(Value:="44")> PolicyModification = 44
        <EnumMember(Value:="45")> Aircraft = 45
        <EnumMember(Value:="46")> RecreationalVehicle = 46
        <EnumMember(Value:="47")> Watercraft = 47
        <EnumMember(Value:="48")> PersonalLiability = 48
        <EnumMember(Value:="49")> ProfessionalLiability = 49
        <EnumMember(Value:="50")> PolicyInfo = 50
        <EnumMember(Value:="51")> MiscellaneousLiability = 51
        <EnumMember(Value:="52")> FarmLiability = 52
        <EnumMember(Value:="53")> Motor = 53
        <EnumMember(Value:="54")> Trailer = 54
        <EnumMember(Value:="55")> PackagePart = 55
        <EnumMember(Value:="56")> GLClassification = 56
        <EnumMember(Value:="57")> InclusionExclusion = 57
        <EnumMember(Value:="58")> InclusionExclusionScheduledItem = 58
        <EnumMember(Value:="59")> LiabilityDetail = 59
        <EnumMember(Value:="60")> UnderlyingPolicy = 60
        ''' <summary>
        ''' Motorcycle is not a keyword; the brackets around it change neither the name nor the
        ''' value.
        ''' </summary>
        <EnumMember(Value:="61")> [Motorcycle] = 61
        <EnumMember(Value:="62")> Notes = 62
        <EnumMember(Value:="63")> Attachments = 63
        <EnumMember(Value:="64")> PolicyTasks = 64
        <EnumMember(Value:="65")> PolicyClaims = 65
        <EnumMember(Value:="66")> PolicyRenewalUnderwritingInformation = 66
        <EnumMember(Value:="67")> PolicyFutureEvents = 67
        <EnumMember(Value:="68")> Classification = 68
        <EnumMember(Value:="69")> Dwelling = 69
        <EnumMember(Value:="70")> LossRatio = 70
        <EnumMember(Value:="71")> ClaimLnThirdParty = 71
        <EnumMember(Value:="72")> ClaimLnNotes = 72
        <EnumMember(Value:="73")> ClaimLnVehicle = 73
        <EnumMember(Value:="74")> ClaimLnProperty = 74
        <EnumMember(Value:="75")> ClaimLnWitness = 75
        <EnumMember(Value:="76")> ClaimLnFeature = 76
        <EnumMember(Value:="77")> PolicyLevelAdditionalInterestListLink = 77
        <EnumMember(Value:="78")> GarageInformation = 78
        <EnumMember(Value:="79")> CarfaxTitleBrandComponent = 79
        <EnumMember(Value:="80")> PolicyChecklist = 80
        ''' <summary>
        ''' From here on members have no initializer, so each takes the previous value plus one.
        ''' PolicyChecklist is 80, so Pilot is 81, AircraftUse 82 and Airport 83, matching their
        ''' strings.
        ''' </summary>
        <EnumMember(Value:="81")> Pilot
        <EnumMember(Value:="82")> AircraftUse
        <EnumMember(Value:="83")> Airport
        <EnumMember(Value:="84")> ClaimLnAircraft
        ''' <summary>
        ''' This member is 85 by the same rule, so an entry inserted among these last five would
        ''' renumber every one after it and break the match with its string.
        ''' </summary>
        <EnumMember(Value:="85")> ClaimLnAirport
    End Enum
End Namespace
