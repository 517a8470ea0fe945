' Kinds of claim verification items, numbered 1 to 5, with serialized strings and Description text
' matching the member values and names. There is no zero member.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.Claims
<Serializable()> _
<DataContractAttribute(Name:="VerificationItemType")> _
Public Enum VerificationItemType
    <EnumMember(Value:="1"), Description("Claimant")> Claimant = 1
    <EnumMember(Value:="2"), Description("Vehicle")> Vehicle = 2
    <EnumMember(Value:="3"), Description("Location")> Location = 3
    <EnumMember(Value:="4"), Description("VehicleAI")> VehicleAI = 4
    <EnumMember(Value:="5"), Description("LocationAI")> LocationAI = 5
End Enum
End Namespace
