' Implicit values 0 to 3 match their EnumMember strings. Each Description repeats the member name
' except for NA, which is labelled N/A and is the unset default.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.PolicyImageCompare

    <Serializable()> _
    <DataContract(Name:="StatusType")> _
    Public Enum StatusType
        <EnumMember(Value:="0")> <Description("N/A")> NA
        <EnumMember(Value:="1")> <Description("Added")> Added
        <EnumMember(Value:="2")> <Description("Deleted")> Deleted
        <EnumMember(Value:="3")> <Description("Changed")> Changed
    End Enum

End Namespace
