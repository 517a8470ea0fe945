' Says whether a claim transaction must, may or must not carry a payee.
Imports System.Runtime.Serialization

Namespace Enums.Claims
	<Serializable(), DataContract(Name:="ClaimTransactionPayeeRequired")> _
	Public Enum ClaimTransactionPayeeRequired
		''' <summary>
		''' Allowed (2) sits above Required (1), so numeric order isn't strictness order.
		''' </summary>
		<EnumMember(Value:="0")>
		NotAllowed = 0
		<EnumMember(Value:="1")>
		Required = 1
		<EnumMember(Value:="2")>
		Allowed = 2
	End Enum
End Namespace
