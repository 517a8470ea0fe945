' Holds the single third-party type code, 184, named IICMVAIVS.
Namespace Enums.ThirdParty.IICMVA
	<Serializable, System.Runtime.Serialization.DataContract(Name:="IICMVAThirdPartyType")>
	Public Enum IICMVAThirdPartyType
		<System.Runtime.Serialization.EnumMember(Value:="184")> IICMVAIVS = 184
	End Enum
End Namespace
