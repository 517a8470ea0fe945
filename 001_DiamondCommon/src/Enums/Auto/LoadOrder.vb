' Positions 0 to 25 for loading personal auto data. They run from the policy image through
' drivers, vehicles, coverages and their links, motorcycles and watercraft, and end with policy
' image fee details. Values are implicit and follow declaration order to match each EnumMember
' string, so inserting or reordering a member renumbers every later one.
Imports System.Runtime.Serialization

Namespace Enums.Auto
<DataContract(Name:="LoadOrder")>
<Serializable()>
Public Enum LoadOrder
    <EnumMember(Value:="0")> PolicyImage
    <EnumMember(Value:="1")> PersonalAuto
    <EnumMember(Value:="2")> Driver
    <EnumMember(Value:="3")> PreviousDriverNums
    <EnumMember(Value:="4")> DriverNums
    <EnumMember(Value:="5")> Vehicle
    <EnumMember(Value:="6")> Coverage
    <EnumMember(Value:="7")> PersonalAutoCoverageLink
    <EnumMember(Value:="8")> DriverCoverageLink
    <EnumMember(Value:="9")> VehicleCoverageLink
    <EnumMember(Value:="10")> VehicleNonOwned
    <EnumMember(Value:="11")> RenewalOffers
    <EnumMember(Value:="12")> FutureEvents
    <EnumMember(Value:="13")> ADDScheduledPersons
    <EnumMember(Value:="14")> OtherMembersHouseHold
    <EnumMember(Value:="15")> ValidateAddress
    <EnumMember(Value:="16")> AgencyStateID
    <EnumMember(Value:="17")> ExcessLimits
    <EnumMember(Value:="18")> MotorcycleLayup
    <EnumMember(Value:="19")> Motorcycle
    <EnumMember(Value:="20")> MotorcycleCoverageLink
    <EnumMember(Value:="21")> Watercraft
    <EnumMember(Value:="22")> WatercraftCoverageLink
    <EnumMember(Value:="23")> SystemDate
    <EnumMember(Value:="24")> Policy
    <EnumMember(Value:="25")> PolicyImageDetailFees
End Enum
End Namespace
