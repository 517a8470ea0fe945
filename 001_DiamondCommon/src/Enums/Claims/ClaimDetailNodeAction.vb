' Names the actions on a detail node: view the list (0), add (1), edit (2) or delete (3).
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimDetailNodeAction")>
	<Serializable()>
	Public Enum ClaimDetailNodeAction
		<EnumMember(Value:="0")> ViewList = 0
		<EnumMember(Value:="1")> Add = 1
		<EnumMember(Value:="2")> Edit = 2
		<EnumMember(Value:="3")> Delete = 3
	End Enum
End Namespace
