' Groups claim forms under eight values, numbered 0 to 7.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimFormGroup")>
	<Serializable()>
	Public Enum ClaimFormGroup
		''' <summary>
		''' Members are declared alphabetically rather than by value. Each has an explicit number,
		''' so reordering these lines changes neither the values nor the serialized strings.
		''' </summary>
		<EnumMember(Value:="3")> Claimant = 3
		<EnumMember(Value:="7")> ClaimClosure = 7
		<EnumMember(Value:="2")> ClaimInfo = 2
		<EnumMember(Value:="6")> EOD = 6
		<EnumMember(Value:="4")> Feature = 4
		<EnumMember(Value:="0")> NA = 0
		<EnumMember(Value:="1")> Submission = 1
		<EnumMember(Value:="5")> Transaction = 5
	End Enum

End Namespace
