' Classifies a payment as partial (1), final (2) or supplemental (3), with 0 meaning not assigned,
' serialized as number strings.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimPayType")>
	<Serializable()>
    Public Enum ClaimPayType
        <EnumMember(Value:="0")> NotAssigned = 0
        <EnumMember(Value:="1")> PartialPayment = 1
        <EnumMember(Value:="2")> Final = 2
        <EnumMember(Value:="3")> Supplemental = 3
    End Enum
End Namespace
