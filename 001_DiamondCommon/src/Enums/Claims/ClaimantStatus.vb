' Gives a claimant's state: open, closed or deleted, with 0 meaning not assigned.
Imports System.Runtime.Serialization

Namespace Enums.Claims
	<Serializable(), DataContract(Name:="ClaimantStatus")> _
	Public Enum ClaimantStatus
		<EnumMember(Value:="0")>
		NotAssigned = 0
		<EnumMember(Value:="1")>
		Open = 1
		<EnumMember(Value:="2")>
		Closed = 2
		<EnumMember(Value:="3")>
		Deleted = 3
	End Enum
End Namespace
