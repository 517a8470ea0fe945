' Vehicle location codes for claims, each serialized as a string equal to its number. Each has a
' Description attribute giving readable text, so two-word names read with spaces.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.Claims
<Serializable()> _
<DataContractAttribute(Name:="VehicleLocationType")> _
Public Enum VehicleLocationType As Integer
    <EnumMember(Value:="1"), Description("Owner Residence")> OwnerResidence = 1
    <EnumMember(Value:="2"), Description("Repair Facility")> RepairFacility = 2
    <EnumMember(Value:="3"), Description("Tow Yard")> TowYard = 3
    <EnumMember(Value:="4"), Description("Salvage Yard")> SalvageYard = 4
    <EnumMember(Value:="5"), Description("Work")> Work = 5
    <EnumMember(Value:="6"), Description("Other")> Other = 6
End Enum
End Namespace
