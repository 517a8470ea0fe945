' Byte-backed identifiers for the plan columns of the open tasks screen, serialized as numeric
' text. Milestone is 0, so an unset value reads as Milestone.
Imports System.Runtime.Serialization

Namespace Enums.Workflow.OpenTasksScreen
	''' <summary>
	''' Workflow plan columns for the Open Tasks screen
	''' </summary>
	<Serializable>
	<DataContract(Name:="WorkflowPlanColumn")>
	Public Enum WorkflowPlanColumn As Byte
		<EnumMember(Value:="0")> Milestone = 0
		<EnumMember(Value:="1")> Status = 1
		<EnumMember(Value:="2")> AssignedTo = 2
		<EnumMember(Value:="3")> DueDate = 3
		<EnumMember(Value:="4")> CompletionDate = 4
		<EnumMember(Value:="5")> CompletedBy = 5
		<EnumMember(Value:="6")> NoteNAReason = 6
		<EnumMember(Value:="7")> Claimant = 7
		<EnumMember(Value:="8")> Feature = 8
	End Enum
End Namespace
