' Says whether a claim assignee is nobody (0), personnel (1) or an appraiser (2), serialized as
' those number strings.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimAssigneeType")>
	<Serializable()>
	Public Enum ClaimAssigneeType
		<EnumMember(Value:="0")> None = 0
		<EnumMember(Value:="1")> Personnel = 1
		<EnumMember(Value:="2")> Appraiser = 2
	End Enum
End Namespace
