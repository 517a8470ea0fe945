Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.ISO

    ''' <summary>
    ''' Auto coverage codes. DataContractSerializer writes the EnumMember string ("1" for
    ''' BodilyInjury), not the four-letter Description, so each Description must stay paired with
    ''' its own member. Values run 1–37 here, 38–70 in the home list and 71–79 in the commercial
    ''' list, so no number is shared across the three. No member is 0, so DataContractSerializer
    ''' can't write an unset field.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="CoverageVerifierCoverageCodeAuto")>
    Public Enum CoverageVerifierCoverageCodeAuto

        ''' <summary>
        ''' Every member here uses an EnumMember string equal to its integer value, so BodilyInjury
        ''' = 1 goes out as "1" and "1" reads back as BodilyInjury. Changing either number alone
        ''' would make the wire value and the integer disagree.
        ''' </summary>
        <Description("BINJ")>
        <EnumMember(Value:="1")> BodilyInjury = 1

        <Description("COLL")>
        <EnumMember(Value:="2")> Collision = 2

        <Description("COMP")>
        <EnumMember(Value:="3")> Comprehensive = 3

        <Description("CBSL")>
        <EnumMember(Value:="4")> CombinedSingleLimitBIAndPD = 4

        <Description("SCOL")>
        <EnumMember(Value:="5")> SpecifiedCauseofLoss = 5

        <Description("MEXP")>
        <EnumMember(Value:="6")> MedicalExpense = 6

        ''' <summary>
        ''' MEXP (6) and MPAY (7) are distinct codes for neighbouring medical coverages. All 37
        ''' Description strings in this enum are different, and each sits only on its own member.
        ''' </summary>
        <Description("MPAY")>
        <EnumMember(Value:="7")> MedicalPayments = 7

        <Description("PDMG")>
        <EnumMember(Value:="8")> PropertyDamage = 8

        <Description("PINJ")>
        <EnumMember(Value:="9")> BasicPersonalInjury = 9

        ''' <summary>
        ''' PINJ (9) and BPIP (10) are separate codes with separate values despite the similar
        ''' member names.
        ''' </summary>
        <Description("BPIP")>
        <EnumMember(Value:="10")> BasicPersonalInjury2 = 10

        <Description("XPIP")>
        <EnumMember(Value:="11")> AdditionalPIP = 11

        <Description("APIP")>
        <EnumMember(Value:="12")> AccidentalPIP = 12

        <Description("GPIP")>
        <EnumMember(Value:="13")> GuestPIP = 13

        <Description("ADTH")>
        <EnumMember(Value:="14")> AccidentalDeath = 14

        <Description("WLOS")>
        <EnumMember(Value:="15")> WorkLoss = 15

        <Description("HMED")>
        <EnumMember(Value:="16")> HospitalandMedical = 16

        <Description("RENT")>
        <EnumMember(Value:="17")> RentalReimbursement = 17

        <Description("TOWL")>
        <EnumMember(Value:="18")> TowingAndLabor = 18

        ''' <summary>
        ''' Members 19 to 28 differ by as little as one Description letter, as in UMSL/UDSL and
        ''' UMXX/UNXX. A slip when editing would swap two codes without any compile error.
        ''' </summary>
        <Description("UMSL")>
        <EnumMember(Value:="19")> UninsuredMotoristSingleLimit = 19

        <Description("UDSL")>
        <EnumMember(Value:="20")> UnderinsuredMotoristSingleLimit = 20

        <Description("UMBI")>
        <EnumMember(Value:="21")> UninsuredMotoristBISplitLimits = 21

        <Description("UMPD")>
        <EnumMember(Value:="22")> UninsuredMotoristPDSplitLimits = 22

        <Description("UDBI")>
        <EnumMember(Value:="23")> UnderinsuredMotoristBISplitLimits = 23

        <Description("UDPD")>
        <EnumMember(Value:="24")> UnderinsuredMotoristPDSplitLimits = 24

        <Description("UMXX")>
        <EnumMember(Value:="25")> UninsuredMotorist = 25

        <Description("UNXX")>
        <EnumMember(Value:="26")> UnderinsuredMotorist = 26

        <Description("UMNB")>
        <EnumMember(Value:="27")> UnUnderinsuredMotoristBI = 27

        <Description("UMNP")>
        <EnumMember(Value:="28")> UnUnderinsuredMotoristPD = 28

        <Description("MABI")>
        <EnumMember(Value:="29")> MassOptionalBodilyInjuryLiability = 29

        <Description("MAPD")>
        <EnumMember(Value:="30")> MassOptionalPropertyDamageLiability = 30

        <Description("MPLB")>
        <EnumMember(Value:="31")> MotorcyclePassengerLiabilityBI = 31

        <Description("MPLC")>
        <EnumMember(Value:="32")> MotorcyclePassengerLiabilityCSL = 32

        ''' <summary>
        ''' Other (33) is a real code and not a default. With no zero member, an uninitialized field
        ''' of this type holds 0, which matches no member.
        ''' </summary>
        <Description("OTHR")>
        <EnumMember(Value:="33")> Other = 33

        ''' <summary>
        ''' EXCL (34) is paired with a member for a vehicle excluded from reporting rather than a
        ''' coverage. It still shares this enum and its numbering with the coverage codes.
        ''' </summary>
        <Description("EXCL")>
        <EnumMember(Value:="34")> VehicleExcludedfromALIRreporting = 34

        <Description("GARG")>
        <EnumMember(Value:="35")> GarageKeeper = 35

        <Description("GCOL")>
        <EnumMember(Value:="36")> GarageKeeperCollision = 36

        ''' <summary>
        ''' GarageKeeperComprehensive holds the highest value, 37. DataContractSerializer rejects
        ''' enum values that carry no EnumMember, so any new member needs both attributes and a
        ''' number outside those already used.
        ''' </summary>
        <Description("GCOM")>
        <EnumMember(Value:="37")> GarageKeeperComprehensive = 37

    End Enum

End Namespace
