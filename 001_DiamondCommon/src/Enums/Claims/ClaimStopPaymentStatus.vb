' Steps a stop-payment request through review and through its own reversal.
Imports System.Runtime.Serialization

Namespace Enums.Claims
	<Serializable(), DataContract(Name:="ClaimStopPaymentStatus")> _
	Public Enum ClaimStopPaymentStatus
		<EnumMember(Value:="0")>
		[New] = 0
		<EnumMember(Value:="1")>
		Pending = 1
		<EnumMember(Value:="2")>
		Approved = 2
		<EnumMember(Value:="3")>
		Rejected = 3
		''' <summary>
		''' The reverse states mirror Pending, Approved and Rejected offset by three, for example
		''' Approved 2 becomes ReverseApproved 5.
		''' </summary>
		<EnumMember(Value:="4")>
		ReversePending = 4
		<EnumMember(Value:="5")>
		ReverseApproved = 5
		<EnumMember(Value:="6")>
		ReverseRejected = 6
	End Enum
End Namespace
