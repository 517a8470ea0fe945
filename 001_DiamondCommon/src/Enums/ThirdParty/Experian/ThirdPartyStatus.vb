' Gives request state codes 37 to 40; Error is bracketed because it is a Visual Basic keyword.
Imports Newtonsoft.Json
Imports System.Runtime.Serialization
Namespace Enums.ThirdParty.Experian
	<Serializable, DataContract(Name:="ThirdPartyStatus")>
	Public Enum ThirdPartyStatus
		<EnumMember(Value:="37")> Sent = 37
		<EnumMember(Value:="38")> Completed = 38
		<EnumMember(Value:="39")> [Error] = 39
		<EnumMember(Value:="40")> CopiedForward = 40
	End Enum
End Namespace
