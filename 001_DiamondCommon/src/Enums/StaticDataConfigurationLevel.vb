' Seventeen configuration levels, numbered 1 to 17 without gaps, for the data contract serializer.
' Each EnumMember string is the member's own number written out, so the wire text and the stored
' value agree.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="StaticDataConfigurationLevel")>
Public Enum StaticDataConfigurationLevel
    ''' <summary>
    ''' No member is 0. A field left at its default therefore has no EnumMember, and the data
    ''' contract serializer rejects it.
    ''' </summary>
    <EnumMember(Value:="1")> PolicyLevel = 1
    <EnumMember(Value:="2")> Driver = 2
    <EnumMember(Value:="3")> Vehicle = 3
    <EnumMember(Value:="4")> Applicant = 4
    <EnumMember(Value:="5")> Location = 5
    <EnumMember(Value:="6")> BarnBuilding = 6
    <EnumMember(Value:="7")> RVWatercraft = 7
    <EnumMember(Value:="8")> FarmIncidentalLimits = 8
    <EnumMember(Value:="9")> FAndGAdditionalOptionalCoverages = 9
    <EnumMember(Value:="10")> Dwelling = 10
    <EnumMember(Value:="11")> UnderlyingPolicy = 11
    <EnumMember(Value:="12")> ScheduledStructures = 12
    <EnumMember(Value:="13")> UnScheduledStructures = 13
    <EnumMember(Value:="14")> Aircraft = 14
    <EnumMember(Value:="15")> Pilot = 15
    <EnumMember(Value:="16")> Airport = 16
    <EnumMember(Value:="17")> AdditionalInterest = 17

End Enum
End Namespace
