' Gives the two end states of a third-party call as fixed codes, Completed 101 and ErrorReceived
' 102.
Imports Newtonsoft.Json
Imports System.Runtime.Serialization
Namespace Enums.ThirdParty.ClaimsPayV3

	<Serializable, DataContract(Name:="ThirdPartyStatus")>
	Public Enum ThirdPartyStatus
		<EnumMember(Value:="101")> Completed = 101
		<EnumMember(Value:="102")> ErrorReceived = 102
	End Enum

End Namespace
