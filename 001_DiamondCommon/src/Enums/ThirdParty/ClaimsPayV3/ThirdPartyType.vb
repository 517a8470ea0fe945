' Names each third-party operation, from login and logout through payments, profiles, messages,
' documents, emails, vendors and feedback, with fixed codes from 122 to 201.
Imports Newtonsoft.Json
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.ClaimsPayV3

	''' <summary>
	''' Codes are explicit and not contiguous, with gaps after 129, 137, 151 and 183, so a new
	''' member needs a number chosen for it.
	''' </summary>
	<Serializable, DataContract(Name:="ThirdPartyType")>
	Public Enum ThirdPartyType
		<EnumMember(Value:="122")> Login = 122
		<EnumMember(Value:="123")> Logout = 123
		<EnumMember(Value:="124")> CreatePaymentMaster = 124
		<EnumMember(Value:="125")> GetPaymentStatus = 125
		<EnumMember(Value:="126")> UpdateProfile = 126
		<EnumMember(Value:="127")> StopPayment = 127
		<EnumMember(Value:="128")> SendMessage = 128
		<EnumMember(Value:="129")> GetSubscriptionDetails = 129
		<EnumMember(Value:="137")> AttachDocument = 137
		<EnumMember(Value:="151")> ResendEmails = 151
		<EnumMember(Value:="183")> CreateVendor = 183
		<EnumMember(Value:="201")> PaymentFeedback = 201
	End Enum

End Namespace
