' Says whether a payee edit came from a payee (1) or not (2). Both values are implicit, following
' NotAssigned = 0.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims

	<DataContract(Name:="ClaimPayeeEditSource")>
	<Serializable()>
	Public Enum ClaimPayeeEditSource
        <EnumMember(Value:="0")> NotAssigned = 0
        <EnumMember(Value:="1")> Payee
        <EnumMember(Value:="2")> NotPayee
    End Enum
End Namespace
