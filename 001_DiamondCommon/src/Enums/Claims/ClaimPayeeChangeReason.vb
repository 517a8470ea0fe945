' Records why a payee record changed, from deletion (1) through to an update from its source (7),
' with 0 meaning not assigned.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims

	<DataContract(Name:="ClaimPayeeChangeReason")>
	<Serializable()>
    Public Enum ClaimPayeeChangeReason
        <EnumMember(Value:="0")> NotAssigned = 0
        <EnumMember(Value:="1")> Deleted = 1
        <EnumMember(Value:="2")> NameChange = 2
        <EnumMember(Value:="3")> NewVersion = 3
        <EnumMember(Value:="4")> AddressChange = 4
        ''' <summary>
        ''' Values are explicit and run from 0 to 7 without gaps, each serialized as its own number
        ''' string.
        ''' </summary>
        <EnumMember(Value:="5")> InfoComplete = 5
        <EnumMember(Value:="6")> InfoIncomplete = 6
        <EnumMember(Value:="7")> UpdatedFromSource = 7
    End Enum
End Namespace
