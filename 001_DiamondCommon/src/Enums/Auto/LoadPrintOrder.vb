' Positions 0 to 7 for print loading: drivers, vehicles, motorcycles, watercraft and violations,
' then the AILink entries for vehicles, motorcycles and watercraft.
Imports System.Runtime.Serialization

Namespace Enums.Auto
<DataContract(Name:="LoadPrintOrder")>
<Serializable()>
Public Enum LoadPrintOrder
    <EnumMember(Value:="0")> Driver
    <EnumMember(Value:="1")> Vehicle
    <EnumMember(Value:="2")> Motorcycle
    <EnumMember(Value:="3")> Watercraft
    <EnumMember(Value:="4")> Violation
    <EnumMember(Value:="5")> VehicleAILink
    <EnumMember(Value:="6")> MotorcycleAILink
    <EnumMember(Value:="7")> WatercraftAILink
End Enum
End Namespace
