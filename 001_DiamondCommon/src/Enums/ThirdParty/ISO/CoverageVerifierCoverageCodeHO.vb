' Lists homeowner and dwelling coverage codes. Each member pairs a number with a four-letter
' Description code and an EnumMember value that repeats the number as text. Data contract
' serialization writes the string form, so ScheduledPersonalProperty travels as "53" and its
' Description reads "SDPP". The numbers run without a gap from 38 to 70, ending just below the
' commercial enum's 71.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.ISO

    ''' <summary>
    ''' The DataContract Name fixes the contract name apart from the .NET type name, so renaming the
    ''' enum leaves serialized data alone while changing this Name does not.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="CoverageVerifierCoverageCodeHO")>
    Public Enum CoverageVerifierCoverageCodeHO

        ''' <summary>
        ''' Each EnumMember Value must stay equal to its member's number; if only the number
        ''' changed, serialized text and in-memory value would disagree, and a data contract reader
        ''' meeting text with no matching member fails.
        ''' </summary>
        <Description("COVA")>
        <EnumMember(Value:="38")> ADwelling = 38

        <Description("COVB")>
        <EnumMember(Value:="39")> BAttachedStructures = 39

        <Description("COVC")>
        <EnumMember(Value:="40")> CPersonalProperty = 40

        <Description("COVD")>
        <EnumMember(Value:="41")> DLossofUse = 41

        <Description("COVE")>
        <EnumMember(Value:="42")> EPersonalLiability = 42

        <Description("COVF")>
        <EnumMember(Value:="43")> FMedicalPayments = 43

        <Description("COVL")>
        <EnumMember(Value:="44")> LPersonalLiabilityDWELLINGPOL = 44

        <Description("COVM")>
        <EnumMember(Value:="45")> MMedicalPaymentsDWELLINGPOL = 45

        <Description("BUSP")>
        <EnumMember(Value:="46")> BusinessPursuits = 46

        <Description("ETQK")>
        <EnumMember(Value:="47")> Earthquake = 47

        <Description("FARM")>
        <EnumMember(Value:="48")> IncidentalFarming = 48

        <Description("FIRE")>
        <EnumMember(Value:="49")> Firearms = 49

        <Description("GRPC")>
        <EnumMember(Value:="50")> GuaranteedReplacementCost = 50

        <Description("HODC")>
        <EnumMember(Value:="51")> HomeDayCare = 51

        <Description("PPRC")>
        <EnumMember(Value:="52")> PersonalPropReplacementCost = 52

        <Description("SDPP")>
        <EnumMember(Value:="53")> ScheduledPersonalProperty = 53

        <Description("UMBR")>
        <EnumMember(Value:="54")> Umbrella = 54

        <Description("WTRC")>
        <EnumMember(Value:="55")> Watercraft = 55

        <Description("MOLD")>
        <EnumMember(Value:="56")> Mold = 56

        <Description("ALLD")>
        <EnumMember(Value:="57")> OverallDeductible = 57

        <Description("THFT")>
        <EnumMember(Value:="58")> TheftDeductible = 58

        ''' <summary>
        ''' From here through 68, members come in endorsement and exclusion pairs on adjacent
        ''' numbers, and each exclusion code starts with X, for example WindHailEndorsement 59
        ''' "WDHL" and WindHailExclusion 60 "XWHL".
        ''' </summary>
        <Description("WDHL")>
        <EnumMember(Value:="59")> WindHailEndorsement = 59

        <Description("XWHL")>
        <EnumMember(Value:="60")> WindHailExclusion = 60

        <Description("FLOD")>
        <EnumMember(Value:="61")> FloodEndorsement = 61

        <Description("XFLO")>
        <EnumMember(Value:="62")> FloodExclusion = 62

        <Description("HURR")>
        <EnumMember(Value:="63")> HurricaneEndorsement = 63

        <Description("XHUR")>
        <EnumMember(Value:="64")> HurricaneExclusion = 64

        <Description("TOCC")>
        <EnumMember(Value:="65")> TropicalOccurrenceEndorsement = 65

        <Description("XTOC")>
        <EnumMember(Value:="66")> TropicalOccurrenceExclusion = 66

        <Description("SINK")>
        <EnumMember(Value:="67")> SinkHoleEndorsement = 67

        <Description("XSNK")>
        <EnumMember(Value:="68")> SinkHoleExclusion = 68

        ''' <summary>
        ''' WindstormExclusion and TXWindHailHurricaneExclusion have no endorsement partner in this
        ''' list.
        ''' </summary>
        <Description("XWIN")>
        <EnumMember(Value:="69")> WindstormExclusion = 69

        <Description("WHXT")>
        <EnumMember(Value:="70")> TXWindHailHurricaneExclusion = 70

    End Enum

End Namespace
