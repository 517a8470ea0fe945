' Positions 0 to 24 for saving personal auto data, from MaxNums through drivers, names, vehicles,
' coverage links, household members, motorcycles and watercraft to policy image fee details. The
' implicit numbering agrees with LoadOrder only in part. PersonalAuto, Driver, Vehicle and
' Coverage share 1, 2, 5 and 6, but ExcessLimits is 18 here and 17 there, so values must not be
' passed between the two enums.
Imports System.Runtime.Serialization

Namespace Enums.Auto
<DataContract(Name:="SaveOrder")>
<Serializable()>
Public Enum SaveOrder
    <EnumMember(Value:="0")> MaxNums
    <EnumMember(Value:="1")> PersonalAuto
    <EnumMember(Value:="2")> Driver
    <EnumMember(Value:="3")> DriverName
    <EnumMember(Value:="4")> DriverNameLink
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
    <EnumMember(Value:="15")> OtherMembersHouseHoldNameLink
    <EnumMember(Value:="16")> OtherMembersHouseHoldName
    <EnumMember(Value:="17")> DriverExtendedNonOwned
    <EnumMember(Value:="18")> ExcessLimits
    <EnumMember(Value:="19")> MotorcycleLayup
    <EnumMember(Value:="20")> Motorcycle
    <EnumMember(Value:="21")> MotorcycleCoverageLink
    <EnumMember(Value:="22")> Watercraft
    <EnumMember(Value:="23")> WatercraftCoverageLink
    <EnumMember(Value:="24")> PolicyImageDetailFees
End Enum
End Namespace
