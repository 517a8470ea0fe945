' Gives the span a coverage amount applies to: per person, per occurrence, per policy or per
' lifetime.
Imports System.Runtime.Serialization

Namespace Enums.Claims
    <Serializable(), DataContract(Name:="CoverageLevel")>
    Public Enum CoverageLevel
        ''' <summary>
        ''' NotAssigned (0) is the default when no level has been chosen.
        ''' </summary>
        <EnumMember(Value:="0")>
        NotAssigned = 0
        <EnumMember(Value:="1")>
        PerPerson = 1
        <EnumMember(Value:="2")>
        PerOccur = 2
        <EnumMember(Value:="3")>
        PerPolicy = 3
        <EnumMember(Value:="4")>
        PerLifetime = 4
    End Enum
End Namespace
