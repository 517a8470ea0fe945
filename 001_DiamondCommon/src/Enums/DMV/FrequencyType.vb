Imports System
Imports System.Runtime.Serialization

Namespace Enums.DMV
''' <summary>
''' For several members the integer differs from the wire string. Monthly is 3 in code but "2" on
''' the wire, WeeklyOnFriday is 2 but "4", and WeeklyOnSaturday is 9 but "6". Convert through the
''' enum rather than reading the wire string as the integer.
''' </summary>
<Serializable()> _
<DataContractAttribute(Name:="FrequencyType")> _
Public Enum FrequencyType As Integer
    ''' <summary>
    ''' Not Applicable
    ''' </summary>
    <EnumMemberAttribute(Value:="0")> NA = 0
    ''' <summary>
    ''' Daily
    ''' </summary>
    <EnumMemberAttribute(Value:="1")> Daily = 1
    ''' <summary>
    ''' Monthly
    ''' </summary>
    <EnumMemberAttribute(Value:="2")> Monthly = 3
    ''' <summary>
    ''' Quarterly
    ''' </summary>
    <EnumMemberAttribute(Value:="3")> Quarterly = 4
    ''' <summary>
    ''' Weekly On Friday
    ''' </summary>
    <EnumMemberAttribute(Value:="4")> WeeklyOnFriday = 2
    ''' <summary>
    ''' Weekly On Monday
    ''' </summary>
    <EnumMemberAttribute(Value:="5")> WeeklyOnMonday = 5
    ''' <summary>
    ''' Weekly On Saturday
    ''' </summary>
    <EnumMemberAttribute(Value:="6")> WeeklyOnSaturday = 9
    ''' <summary>
    ''' Weekly On Sunday
    ''' </summary>
    <EnumMemberAttribute(Value:="7")> WeeklyOnSunday = 10
    ''' <summary>
    ''' Weekly On Thursday
    ''' </summary>
    <EnumMemberAttribute(Value:="8")> WeeklyOnThursday = 8
    ''' <summary>
    ''' Weekly On Tuesday
    ''' </summary>
    <EnumMemberAttribute(Value:="9")> WeeklyOnTuesday = 6
    ''' <summary>
    ''' Weekly On Wednesday
    ''' </summary>
    <EnumMemberAttribute(Value:="10")> WeeklyOnWednesday = 7
    ''' <summary>
    ''' Monthly On First And Fifteenth
    ''' </summary>
    <EnumMemberAttribute(Value:="11")> MonthlyOnFirstAndFifteenth = 11
    ''' <summary>
    ''' Monthly On Fifteenth And Last
    ''' </summary>
    <EnumMemberAttribute(Value:="12")> MonthlyOnFifteenthAndLast = 12
End Enum
End Namespace
