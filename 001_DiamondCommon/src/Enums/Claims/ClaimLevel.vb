' Orders claim levels from ClaimControl (1) through Claimant and Feature to Transaction (4), with
' 0 meaning not assigned.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimLevel")>
	<Serializable()>
	Public Enum ClaimLevel
		<EnumMember(Value:="0")> NotAssigned = 0
		<EnumMember(Value:="1")> ClaimControl = 1
		<EnumMember(Value:="2")> Claimant = 2
		<EnumMember(Value:="3")> Feature = 3
		<EnumMember(Value:="4")> Transaction = 4
	End Enum
End Namespace
