' Holds one third-party type code, 40, named EagleEyeScore.
Namespace Enums.ThirdParty.EagleEye
	<Serializable, System.Runtime.Serialization.DataContract(Name:="EagleEyeThirdPartyType")>
	Public Enum EagleEyeThirdPartyType
		<System.Runtime.Serialization.EnumMember(Value:="40")> EagleEyeScore = 40
	End Enum
End Namespace
