' Gives fixed codes for a third-party call's end state, Completed 103 and ErrorReceived 104.
Imports Newtonsoft.Json
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.DreamPayments
	<Serializable, DataContract(Name:="ThirdPartyStatus")>
	Public Enum ThirdPartyStatus
		<EnumMember(Value:="103")> Completed = 103
		<EnumMember(Value:="104")> ErrorReceived = 104
	End Enum

End Namespace
