' Holds the single third-party type code, 43, named CoreLogic.
Imports Newtonsoft.Json
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.CoreLogic

	<Serializable, DataContract(Name:="CoreLogicThirdPartyType")>
	Public Enum CoreLogicThirdPartyType
		<EnumMember(Value:="43")> CoreLogic = 43
	End Enum

End Namespace
