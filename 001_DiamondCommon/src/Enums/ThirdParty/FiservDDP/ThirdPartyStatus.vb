' Gives two end states for a third-party call, Errored 105 and Completed 106.
Imports Newtonsoft.Json
Imports System.Runtime.Serialization
Namespace Enums.ThirdParty.FiservDDP
	<Serializable, DataContract(Name:="ThirdPartyStatus")>
	Public Enum ThirdPartyStatus
		<EnumMember(Value:="105")> Errored = 105
		<EnumMember(Value:="106")> Completed = 106
	End Enum
End Namespace
