' Gives the level at which a claim form applies, numbered 0 to 5. Members are declared
' alphabetically, and explicit values keep each number fixed.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimFormLevel")>
	<Serializable()>
	Public Enum ClaimFormLevel
		<EnumMember(Value:="3")> Claimant = 3
		<EnumMember(Value:="2")> ClaimInfo = 2
		<EnumMember(Value:="4")> Feature = 4
		<EnumMember(Value:="1")> Independent = 1
		<EnumMember(Value:="0")> NA = 0
		<EnumMember(Value:="5")> Transaction = 5
	End Enum
End Namespace
