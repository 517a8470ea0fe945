' Lookup enums whose EnumMember codes equal their explicit values, with NA at 0 as the default.
Imports System.Runtime.Serialization
Namespace Enums
<Serializable(), DataContractAttribute(Name:="CommercialType")>
Public Enum CommercialType
    <EnumMember(Value:="0")> NA = 0 ' Professional and Non professional
    <EnumMember(Value:="1")> Professional = 1
    <EnumMember(Value:="2")> NonProfessional = 2
End Enum

''' <summary>
''' Unlike CommercialType, ConditionLevel carries no Serializable or DataContract attribute.
''' </summary>
Public Enum ConditionLevel
    <EnumMember(Value:="0")> NA = 0
    <EnumMember(Value:="1")> Policy = 1
    <EnumMember(Value:="2")> Aircraft = 2
    <EnumMember(Value:="3")> Pilot = 3
    <EnumMember(Value:="4")> PilotAircraftUse = 4
    <EnumMember(Value:="5")> Airport = 5
End Enum

End Namespace
