' Grades who a coverage issue concerns: adjuster and supervisor, or adjuster only.
Imports System.Runtime.Serialization

Namespace Enums.Claims
	<Serializable(), DataContract(Name:="CoverageIssueLevel")> _
	Public Enum CoverageIssueLevel
		''' <summary>
		''' Values come only from order written, so reordering members would break their match with
		''' the EnumMember strings.
		''' </summary>
		<EnumMember(Value:="0")>
		NA
		<EnumMember(Value:="1")>
		AdjusterAndSupervisor
		<EnumMember(Value:="2")>
		AdjusterOnly
    End Enum
End Namespace
