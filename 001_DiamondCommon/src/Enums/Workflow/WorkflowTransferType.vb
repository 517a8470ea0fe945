' How a workflow task was transferred, serialized as numeric text. NA (0) is the unset default;
' only Manual, Automatic and BulkClaimAssignment carry Description text.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Workflow
	''' <summary>
	''' Values for WorkflowDetails.TransferType
	''' </summary>
	<Serializable>
	<DataContract(Name:="WorkflowTransferType")>
	Public Enum WorkflowTransferType
		<EnumMember(Value:="0")> NA = 0
		<EnumMember(Value:="1")> <Description("Manual")> Manual = 1
		<EnumMember(Value:="2")> <Description("Automatic")> Automatic = 2
		<EnumMember(Value:="3")> <Description("Bulk Claim Assignment")> BulkClaimAssignment = 3
		<EnumMember(Value:="4")> Standard = 4
	End Enum
End Namespace
