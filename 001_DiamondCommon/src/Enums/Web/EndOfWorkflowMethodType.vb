Imports System.Runtime.Serialization
Namespace Enums.Web

''' <summary>
''' NotAssigned is 0, the unset value; PromoteAndIssueTransferOnFail is 5.
''' </summary>
<DataContract(Name:="EndOfWorkflowMethodType")>
<Serializable()>
Public Enum EndOfWorkflowMethodType
	''' <summary>
	''' Under the DataContract, serializers write each member as its EnumMember string, the decimal
	''' form of its value. Members count up by one from the explicit 0.
	''' </summary>
	<EnumMember(Value:="0")> NotAssigned = 0
	<EnumMember(Value:="1")> Promote
	<EnumMember(Value:="2")> PromoteAndIssue
	<EnumMember(Value:="3")> Finalize
	<EnumMember(Value:="4")> Transfer
	<EnumMember(Value:="5")> PromoteAndIssueTransferOnFail
End Enum
End Namespace
