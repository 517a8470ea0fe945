' Tells whether a payee entry was made automatically (1) or manually (2), with 0 meaning not
' assigned.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims

	<DataContract(Name:="ClaimPayeeEntryType")>
	<Serializable()>
	Public Enum ClaimPayeeEntryType
        <EnumMember(Value:="0")> NotAssigned = 0
        <EnumMember(Value:="1")> Automatic = 1
        <EnumMember(Value:="2")> Manual = 2
    End Enum
End Namespace
