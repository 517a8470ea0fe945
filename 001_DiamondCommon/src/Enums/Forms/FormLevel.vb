Namespace Enums.Forms
''' <summary>
''' Policy is 0, so a field left at its default level reads as Policy.
''' </summary>
<Serializable()>
<Runtime.Serialization.DataContract(Name:="FormLevel")>
Public Enum FormLevel

    ''' <summary>
    ''' With DataContract serialization each member is written as its Value string, which here is
    ''' the digits of its number, so "0" rather than the name goes on the wire and renaming a member
    ''' leaves serialized data readable.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="0")>
    Policy = 0

    ''' <summary>
    ''' Each Value string repeats the member's integer, so "1" read back maps to Coverage, and a
    ''' string with no matching EnumMember cannot be read into this enum.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="1")>
    Coverage = 1

    <Runtime.Serialization.EnumMember(Value:="2")>
    Vehicle = 2

    <Runtime.Serialization.EnumMember(Value:="3")>
    Driver = 3

    <Runtime.Serialization.EnumMember(Value:="4")>
    Location = 4

    <Runtime.Serialization.EnumMember(Value:="5")>
    Motorcycle = 5

    ''' <summary>
    ''' Watercraft keeps its explicit 6, and RvWatercraft is a separate level at 10.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="6")>
    Watercraft = 6 'this is a soon to be obsolete one

    <Runtime.Serialization.EnumMember(Value:="7")>
    AdditionalInterest = 7

    ''' <summary>
    ''' OptionalLiability = 8 is the last explicit number, and the implicit members below count on
    ''' from it.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="8")>
    OptionalLiability = 8

    ''' <summary>
    ''' From here on, members have no explicit number and each takes the previous value plus one.
    ''' PolicyInfo is 9 after OptionalLiability = 8, and ScheduledCoverage ends at 39.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="9")>
    PolicyInfo

    ''' <summary>
    ''' RvWatercraft and the members after it get their numbers from their position. Inserting or
    ''' reordering a member here would shift every later integer while its Value string stayed the
    ''' same, so the two would no longer agree.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="10")>
    RvWatercraft

    <Runtime.Serialization.EnumMember(Value:="11")>
    PersonalLiability

    <Runtime.Serialization.EnumMember(Value:="12")>
    Claimant

    <Runtime.Serialization.EnumMember(Value:="13")>
    ClaimFeature

    <Runtime.Serialization.EnumMember(Value:="14")>
    ClaimTransaction

    <Runtime.Serialization.EnumMember(Value:="15")>
    ClaimControl

    <Runtime.Serialization.EnumMember(Value:="16")>
    Aircraft

    <Runtime.Serialization.EnumMember(Value:="17")>
    Questionnaire

    <Runtime.Serialization.EnumMember(Value:="18")>
    FarmersPersonalLiability

    <Runtime.Serialization.EnumMember(Value:="19")>
    FarmStructures

    <Runtime.Serialization.EnumMember(Value:="20")>
    ProfessionalLiability

    <Runtime.Serialization.EnumMember(Value:="21")>
    ResidentialBusiness

    <Runtime.Serialization.EnumMember(Value:="22")>
    SecondaryLiability

    ''' <summary>
    ''' BuildingAdditions lands on 23 by counting fourteen members on from PolicyInfo at 9, which
    ''' matches its Value string.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="23")>
    BuildingAdditions

    <Runtime.Serialization.EnumMember(Value:="24")>
    PermittedIncidentalOccupancies

    <Runtime.Serialization.EnumMember(Value:="25")>
    OtherMemberHousehold

    <Runtime.Serialization.EnumMember(Value:="26")>
    SpecificStructures

    <Runtime.Serialization.EnumMember(Value:="27")>
    OtherStructures

    <Runtime.Serialization.EnumMember(Value:="28")>
    SafeDepositBox

    <Runtime.Serialization.EnumMember(Value:="29")>
    UnattachedMotor

    <Runtime.Serialization.EnumMember(Value:="30")>
    AdditionalDwelling

    <Runtime.Serialization.EnumMember(Value:="31")>
    Motor

    <Runtime.Serialization.EnumMember(Value:="32")>
    LocationWindstormCoverage

    <Runtime.Serialization.EnumMember(Value:="33")>
    ThirdPartyDesignee

    <Runtime.Serialization.EnumMember(Value:="34")>
    StudentAwayAtSchool

    <Runtime.Serialization.EnumMember(Value:="35")>
    FarmBarnBuilding

    <Runtime.Serialization.EnumMember(Value:="36")>
    Agency

    <Runtime.Serialization.EnumMember(Value:="37")>
    Pilot

    <Runtime.Serialization.EnumMember(Value:="38")>
    Airport

    ''' <summary>
    ''' A new level added after ScheduledCoverage, with the next Value string "40", keeps all
    ''' existing numbers and strings in place.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="39")>
    ScheduledCoverage

End Enum
End Namespace
