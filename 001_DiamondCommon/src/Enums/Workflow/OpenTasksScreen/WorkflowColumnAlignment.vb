' Byte-backed column alignment choices; Default (0) is what an unset value reads as, and it is
' distinct from Left.
Imports System.Runtime.Serialization

Namespace Enums.Workflow.OpenTasksScreen
	''' <summary>
	''' User setting alignment values
	''' </summary>
	<Serializable>
	<DataContract(Name:="WorkflowColumnAlignment")>
	Public Enum WorkflowColumnAlignment As Byte
		<EnumMember(Value:="0")> [Default] = 0
		<EnumMember(Value:="1")> Left = 1
		<EnumMember(Value:="2")> Center = 2
		<EnumMember(Value:="3")> Right = 3
	End Enum
End Namespace
