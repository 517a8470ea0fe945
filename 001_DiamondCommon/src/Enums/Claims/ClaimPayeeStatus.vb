Imports System.Runtime.Serialization

Namespace Enums.Claims
	''' <summary>
	''' Holds two non-status markers: -1 for an illegal value and 0 for an unset field. Only 1 to 3
	''' are real payee statuses.
	''' </summary>
	<Serializable(), DataContract(Name:="ClaimPayeeStatus")> _
	Public Enum ClaimPayeeStatus
		<EnumMember(Value:="-1")>
		Illegal_Value = -1
		<EnumMember(Value:="0")>
		NotAssigned = 0 'comment: these values should never be returned.  Instead, throw an exception.
		<EnumMember(Value:="1")>
		Pending = 1
		<EnumMember(Value:="2")>
		Active = 2
		<EnumMember(Value:="3")>
		Inactive = 3
	End Enum
End Namespace
