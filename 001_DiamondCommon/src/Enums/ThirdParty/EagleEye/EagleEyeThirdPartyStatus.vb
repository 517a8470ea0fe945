' Gives fixed codes 30 to 33 for a third-party request's state: sent, completed, error received or
' copied forward.
Namespace Enums.ThirdParty.EagleEye
	<Serializable, System.Runtime.Serialization.DataContract(Name:="EagleEyeThirdPartyStatus")>
	Public Enum EagleEyeThirdPartyStatus
		<System.Runtime.Serialization.EnumMember(Value:="30")> Sent = 30
		<System.Runtime.Serialization.EnumMember(Value:="31")> Completed = 31
		<System.Runtime.Serialization.EnumMember(Value:="32")> ErrorReceived = 32
		<System.Runtime.Serialization.EnumMember(Value:="33")> CopiedForward = 33
	End Enum
End Namespace
