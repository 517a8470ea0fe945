' Marks a payee in a multiple-party payment as primary (1) or secondary (2), with 0 meaning not
' assigned.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimPayeeMultiplePartyPayeeRole")>
	<Serializable()>
	Public Enum ClaimPayeeMultiplePartyPayeeRole
        <EnumMember(Value:="0")> NotAssigned = 0
        <EnumMember(Value:="1")> Primary = 1
		<EnumMember(Value:="2")> Secondary = 2
	End Enum
End Namespace
