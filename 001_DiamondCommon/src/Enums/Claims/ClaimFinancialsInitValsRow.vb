' Sets how a row appears: hidden (0), read-only (1) or editable (2), serialized as those number
' strings.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimFinancialsInitValsRow")>
	<Serializable()>
	Public Enum ClaimFinancialsInitValsRow
		<EnumMember(Value:="0")> Hidden = 0
		<EnumMember(Value:="1")> OnlyRead = 1
		<EnumMember(Value:="2")> Editable = 2
	End Enum
End Namespace
