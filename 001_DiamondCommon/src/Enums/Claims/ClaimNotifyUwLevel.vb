' Sets the notification level as claim info (1), claimant (2) or feature (3), with 0 meaning not
' assigned.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimNotifyUwLevel")>
	<Serializable()>
	Public Enum ClaimNotifyUwLevel
		<EnumMember(Value:="0")> NotAssigned = 0
		<EnumMember(Value:="1")> ClaimInfo = 1
		<EnumMember(Value:="2")> Claimant = 2
		<EnumMember(Value:="3")> Feature = 3
	End Enum
End Namespace
