' Gives request state codes 88 to 92, adding Deleted to the sent, completed, error received and
' copied-forward states.
Imports Newtonsoft.Json
Imports System.Runtime.Serialization
Namespace Enums.ThirdParty.HazardHub
	<Serializable, DataContract(Name:="ThirdPartyStatus")>
	Public Enum ThirdPartyStatus
		<EnumMember(Value:="88")> Sent = 88
		<EnumMember(Value:="89")> Completed = 89
		<EnumMember(Value:="90")> ErrorReceived = 90
		<EnumMember(Value:="91")> CopiedForward = 91
		<EnumMember(Value:="92")> Deleted = 92
	End Enum
End Namespace
