' Holds the single third-party type code, 98, named IIXMVR.
Namespace Enums.ThirdParty.IIX
	<Serializable, System.Runtime.Serialization.DataContract(Name:="IIXThirdPartyType")>
	Public Enum IIXThirdPartyType
		<System.Runtime.Serialization.EnumMember(Value:="98")> IIXMVR = 98
	End Enum
End Namespace
