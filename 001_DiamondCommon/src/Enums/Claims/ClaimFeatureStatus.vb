' Holds a feature's status as open (1) or closed (2), with 0 meaning not yet assigned.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimFeatureStatus")>
	<Serializable()>
	Public Enum ClaimFeatureStatus
		<EnumMember(Value:="0")> NotAssigned = 0
		<EnumMember(Value:="1")> Open = 1
		<EnumMember(Value:="2")> Closed = 2
	End Enum
End Namespace
