' Holds the single third-party type code, 44, named AutoCheckVHR.
Imports Newtonsoft.Json
Imports System.Runtime.Serialization
Namespace Enums.ThirdParty.Experian

	<Serializable, DataContract(Name:="ThirdPartyType")>
	Public Enum ThirdPartyType
		<EnumMember(Value:="44")> AutoCheckVHR = 44
	End Enum

End Namespace
