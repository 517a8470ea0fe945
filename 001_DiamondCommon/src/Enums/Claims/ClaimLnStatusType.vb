' Tracks a status from NewClaim (0) through Pending and Submitted to Deleted (3), serialized as
' number strings.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims

	<DataContract(Name:="ClaimLnStatusType")>
	<Serializable()>
	Public Enum ClaimLnStatusType
		<EnumMember(Value:="0")> NewClaim = 0
		<EnumMember(Value:="1")> Pending = 1
		<EnumMember(Value:="2")> Submitted = 2
		<EnumMember(Value:="3")> Deleted = 3
    End Enum
End Namespace
