' Gives result codes for a third-party call, Success 52 and Fail 53.
Imports Newtonsoft.Json
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.INBMV
	<Serializable, DataContract(Name:="ThirdPartyStatus")>
	Public Enum ThirdPartyStatus
		<EnumMember(Value:="52")> Success = 52
		<EnumMember(Value:="53")> Fail = 53
	End Enum
End Namespace
