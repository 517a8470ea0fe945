' Tells an online form (1) from a batch form (2), with the members declared in reverse numeric
' order.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimFormType")>
	<Serializable()>
	Public Enum ClaimFormType
		<EnumMember(Value:="2")> Batch = 2
		<EnumMember(Value:="1")> Online = 1
	End Enum
End Namespace
