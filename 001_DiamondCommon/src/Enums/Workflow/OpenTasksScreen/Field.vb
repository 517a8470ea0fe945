' Byte-backed ids for the user settings of the open tasks screen, plus the kinds of value a
' settings column can hold. Every member is serialized by data contract as the text of its own
' number, so a number must stay fixed once it is in use.
Imports System.Runtime.Serialization

Namespace Enums.Workflow.OpenTasksScreen
	''' <summary>
	''' User setting ID values
	''' </summary>
	<Serializable>
	<DataContract(Name:="Field")>
	Public Enum Field As Byte
		<EnumMember(Value:="0")> NotAssigned = 0
		<EnumMember(Value:="1")> UserCategoryFilter = 1
		<EnumMember(Value:="2")> DisplayForDateRangeNumberOfDaysBeforeSystemDate = 2
		<EnumMember(Value:="3")> DisplayForDateRangeNumberOfDaysFromSystemDate = 3
		<EnumMember(Value:="4")> ShowTransferredTasksOnly = 4
		<EnumMember(Value:="5")> ShowQuotesOnly = 5
		<EnumMember(Value:="6")> RefreshAutomatically = 6
		<EnumMember(Value:="7")> Queue = 7
		<EnumMember(Value:="8")> HideMilestones = 8
		<EnumMember(Value:="9")> MilestoneFilter = 9
	End Enum

	''' <summary>
	''' Unlike Field, this enum is Integer based; NA (0) is what an unset value reads as.
	''' </summary>
	<Serializable>
	<DataContract(Name:="UserSettingColumnType")>
	Public Enum UserSettingColumnType
		<EnumMember(Value:="0")> NA = 0
		<EnumMember(Value:="1")> Text = 1
		<EnumMember(Value:="2")> Numeric = 2
		<EnumMember(Value:="3")> Checkbox = 3
		<EnumMember(Value:="4")> [Date] = 4
	End Enum

End Namespace
