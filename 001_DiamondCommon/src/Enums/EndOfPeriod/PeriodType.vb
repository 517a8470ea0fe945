' Period lengths for end-of-period processing, stored as a Byte and numbered 0 to 4 by declaration
' order, which matches their serialized strings. Browsable(False) hides Unknown and Any from
' property browsers.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.EndOfPeriod
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/EndOfPeriod", Name:="PeriodType")>
    Public Enum PeriodType As Byte
        <EnumMember(Value:="0")> <Description("Unknown")> <Browsable(False)> Unknown
        <EnumMember(Value:="1")> <Description("Day")> Day
        <EnumMember(Value:="2")> <Description("Month")> Month
        <EnumMember(Value:="3")> <Description("Year")> Year
        <EnumMember(Value:="4")> <Description("Any")> <Browsable(False)> Any
    End Enum
End Namespace
