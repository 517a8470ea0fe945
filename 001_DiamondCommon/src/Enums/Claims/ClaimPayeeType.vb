Imports System.Runtime.Serialization

Namespace Enums.Claims
	''' <summary>
	''' Zero is the value of an unset field. Payee and MailTo name two separate roles a party can
	''' fill on one payment.
	''' </summary>
	<Serializable(), DataContract(Name:="ClaimPayeeType")> _
	Public Enum ClaimPayeeType
		<EnumMember(Value:="0")>
		NotAssigned = 0 'comment: these values should never be returned.  Instead, throw an exception.
		<EnumMember(Value:="1")>
		Payee = 1
		<EnumMember(Value:="2")>
		MailTo = 2
	End Enum
End Namespace
