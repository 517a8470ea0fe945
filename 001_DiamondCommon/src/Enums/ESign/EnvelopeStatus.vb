Imports System
Imports System.Runtime.Serialization

Namespace Enums.ESign
''' <summary>
''' Unknown is 0 by position and 5 is skipped. Expired is pinned to 6, so Voided and
''' CombinedSigningInProgress count on to 7 and 8. Dropping the = 6 would shift all three down by
''' one.
''' </summary>
<Serializable()>
<DataContractAttribute(Name:="EnvelopeStatus")>
Public Enum EnvelopeStatus As Byte
	''' <summary>
	''' Unknown
	''' </summary>
	<EnumMemberAttribute(Value:="0")> Unknown
	''' <summary>
	''' Complete
	''' </summary>
	<EnumMemberAttribute(Value:="1")> [Complete]
	''' <summary>
	''' Declined
	''' </summary>
	<EnumMemberAttribute(Value:="2")> Declined
	''' <summary>
	''' Next Recipient Signing
	''' </summary>
	<EnumMemberAttribute(Value:="3")> NextRecipientSigning
	''' <summary>
	''' Remote Signing In progress
	''' </summary>
	<EnumMemberAttribute(Value:="4")> RemoteSigningInProgress
	''' <summary>
	''' Expired
	''' </summary>
	<EnumMemberAttribute(Value:="6")> Expired = 6
	''' <summary>
	''' Voided
	''' </summary>
	<EnumMemberAttribute(Value:="7")> Voided
	''' <summary>
	''' Combined Signing In Progress
	''' </summary>
	<EnumMemberAttribute(Value:="8")> CombinedSigningInProgress
End Enum

End Namespace
