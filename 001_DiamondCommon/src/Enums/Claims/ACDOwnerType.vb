' Distinguishes an insured owner (0) from a claimant owner (1), serialized as "0" or "1", with
' lower-case Description text.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ACDOwnerType")>
	<Serializable()>
	Public Enum ACDOwnerType
        <ComponentModel.Description("insured")>
        <EnumMember(Value:="0")> Insured = 0
        <ComponentModel.Description("claimant")>
        <EnumMember(Value:="1")> Claimant = 1
    End Enum
End Namespace
