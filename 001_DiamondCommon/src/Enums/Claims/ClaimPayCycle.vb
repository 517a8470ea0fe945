' Schedules payment either immediately (1) or at end of month (2), with 0 as N/A.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimPayCycle")>
	<Serializable()>
	Public Enum ClaimPayCycle
		<EnumMember(Value:="0")> NA = 0
		<EnumMember(Value:="1")> Immediate = 1
		<EnumMember(Value:="2")> EndOfMonth = 2
	End Enum
End Namespace
