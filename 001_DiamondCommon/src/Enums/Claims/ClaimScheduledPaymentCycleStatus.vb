' Tracks where a scheduled claim payment cycle stands, from active through suspended, stopped and
' expired.
Imports System.Runtime.Serialization

Namespace Enums.Claims
	<Serializable(), DataContract(Name:="ClaimScheduledPaymentCycleStatus")> _
	Public Enum ClaimScheduledPaymentCycleStatus
		<EnumMember(Value:="0")>
		NotAssigned = 0
		<EnumMember(Value:="1")>
		Active = 1
		<EnumMember(Value:="2")>
		Suspended = 2
		<EnumMember(Value:="3")>
		Stopped = 3
		''' <summary>
		''' Reinstated (4) is a separate value from Active (1), so a check for Active alone skips
		''' reinstated cycles.
		''' </summary>
		<EnumMember(Value:="4")>
		Reinstated = 4
		<EnumMember(Value:="5")>
		Expired = 5
	End Enum
	
End Namespace
