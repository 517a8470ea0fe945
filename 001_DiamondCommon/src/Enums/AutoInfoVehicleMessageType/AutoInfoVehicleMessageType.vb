' Level a vehicle report message applies to, valued 1 to 3: transaction, report or VIN. -1 marks
' unassigned and 0 none.
Imports System.Runtime.Serialization

Namespace Enums.AutoInfoVehicleMessageType

<DataContract(Name:="AutoInfoVehicleMessageType")>
<Serializable()>
Public Enum AutoInfoVehicleMessageType
    <EnumMember(Value:="-1")>
    Unassigned = -1
    <EnumMember(Value:="0")>
    None = 0
    <EnumMember(Value:="1")>
    TransactionLevel = 1
    <EnumMember(Value:="2")>
    ReportLevel = 2
    <EnumMember(Value:="3")>
    VINLevel = 3
End Enum

End Namespace
