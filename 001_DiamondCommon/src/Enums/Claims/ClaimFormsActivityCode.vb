' Marks a forms activity as an add (1) or a delete (2), serialized as those number strings.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimFormsActivityCode")>
	<Serializable()>
	Public Enum ClaimFormsActivityCode
		<EnumMember(Value:="1")> Add = 1
		<EnumMember(Value:="2")> Delete = 2
	End Enum
End Namespace
