' Reporting frequencies whose EnumMember strings follow declaration order while their stored
' values do not. For example, Monthly serializes as "2" but stores 3, and WeeklyOnFriday
' serializes as "4" but stores 2. Only MonthlyOnFifteenthAndLast takes its value implicitly, as
' 12.
Imports System.Runtime.Serialization
Namespace Enums.WCReporting
<DataContract(Name:="FrequencyType")>
<Serializable>
Public Enum FrequencyType As Integer
	<EnumMember(Value:="0")> NA = 0
	<EnumMember(Value:="1")> Daily = 1
	<EnumMember(Value:="2")> Monthly = 3
	<EnumMember(Value:="3")> Quarterly = 4
	<EnumMember(Value:="4")> WeeklyOnFriday = 2
	<EnumMember(Value:="5")> WeeklyOnMonday = 5
	<EnumMember(Value:="6")> WeeklyOnSaturday = 9
	<EnumMember(Value:="7")> WeeklyOnSunday = 10
	<EnumMember(Value:="8")> WeeklyOnThursday = 8
	<EnumMember(Value:="9")> WeeklyOnTuesday = 6
	<EnumMember(Value:="10")> WeeklyOnWednesday = 7
	<EnumMember(Value:="11")> MonthlyOnFirstAndFifteenth = 11
	<EnumMember(Value:="12")> MonthlyOnFifteenthAndLast
End Enum
End Namespace
