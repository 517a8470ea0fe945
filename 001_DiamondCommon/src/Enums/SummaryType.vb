' Summary types numbered 0 to 24 without gaps; Policy is 0 and is therefore the value of any field
' not yet assigned.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="SummaryType")> _
Public Enum SummaryType
    <EnumMember(Value:="0")> Policy = 0
    ''' <summary>
    ''' BarnBuilding (1) and BarnBuildingOnly (21) are separate values, so a check for one does not
    ''' match the other.
    ''' </summary>
    <EnumMember(Value:="1")> BarnBuilding = 1
    <EnumMember(Value:="2")> Driver = 2
    <EnumMember(Value:="3")> Location = 3
    <EnumMember(Value:="4")> InlandMarineCoverages = 4
    <EnumMember(Value:="5")> Motorcycle = 5
    ''' <summary>
    ''' Section1, Section2, SectionBoth and SectionAll are plain values (6, 7, 8, 17), not flags: 6
    ''' Or 7 gives 7, which is Section2, not SectionBoth.
    ''' </summary>
    <EnumMember(Value:="6")> Section1 = 6
    <EnumMember(Value:="7")> Section2 = 7
    <EnumMember(Value:="8")> SectionBoth = 8
    <EnumMember(Value:="9")> Vehicle = 9
    <EnumMember(Value:="10")> Watercraft = 10
    <EnumMember(Value:="11")> OptionalCoverage = 11
    <EnumMember(Value:="12")> LossOfIncome = 12
    <EnumMember(Value:="13")> InlandMarine = 13
    <EnumMember(Value:="14")> RVWatercraft = 14
    <EnumMember(Value:="15")> HomeBasedBusiness = 15
    <EnumMember(Value:="16")> IncidentalDwellings = 16
    <EnumMember(Value:="17")> SectionAll = 17
    <EnumMember(Value:="18")> ScheduledFarmBuildings = 18
    <EnumMember(Value:="19")> UnscheduledFarmBuildings = 19
    <EnumMember(Value:="20")> Dwelling = 20
    <EnumMember(Value:="21")> BarnBuildingOnly = 21
    <EnumMember(Value:="22")> Aircraft = 22
    <EnumMember(Value:="23")> Pilot = 23
    <EnumMember(Value:="24")> AdditionalInterest = 24
End Enum
End Namespace
