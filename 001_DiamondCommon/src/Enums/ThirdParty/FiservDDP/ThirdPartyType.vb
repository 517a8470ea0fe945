' Gives third-party operation codes for a payment, its cancellation and a payment notification:
' 181, 182 and 186.
Imports Newtonsoft.Json
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.FiservDDP

	<Serializable, DataContract(Name:="ThirdPartyType")>
	Public Enum ThirdPartyType
		<EnumMember(Value:="181")> Payment = 181
		<EnumMember(Value:="182")> CancelPayment = 182
		<EnumMember(Value:="186")> PaymentNotification = 186
	End Enum

End Namespace
