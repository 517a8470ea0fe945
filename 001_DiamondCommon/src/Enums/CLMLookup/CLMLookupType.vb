' Gives lookup modes as Integer codes: 0 to 2 search classifications and 3 to 5 subsections. Each
' group goes starts-with, contains, then code, so the position within each group gives the same
' kind of match.
Imports System.Runtime.Serialization

Namespace Enums.CLMLookup
    <Serializable()>
    <DataContractAttribute(Name:="CLMLookupType")>
    Public Enum CLMLookupType As Integer
        <EnumMember(Value:="0")> ByClassificationDescriptionStarts = 0
        <EnumMember(Value:="1")> ByClassificationDescriptionContains = 1
        <EnumMember(Value:="2")> ByClassificationCode = 2
        <EnumMember(Value:="3")> BySubsectionDescriptionStarts = 3
        <EnumMember(Value:="4")> BySubsectionDescriptionContains = 4
        <EnumMember(Value:="5")> BySubsectionCode = 5
    End Enum
End Namespace
