' Lists four assignment kinds numbered 0 to 3 for data-contract serialization. Each member
' serializes as its number in string form, such as "3" for PendingACDAssignment, and carries a
' Description label.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ACDAssignmentType")>
	<Serializable()>
	Public Enum ACDAssignmentType
		<ComponentModel.Description("N/A")>
		<EnumMember(Value:="0")> NA = 0
		<ComponentModel.Description("Non-Staff")>
		<EnumMember(Value:="1")> NonStaff = 1
		<ComponentModel.Description("Generic Non-Staff")>
		<EnumMember(Value:="2")> GenericNonStaff = 2
		<ComponentModel.Description("Pending ACD Assignment")>
		<EnumMember(Value:="3")> PendingACDAssignment = 3
	End Enum
End Namespace
