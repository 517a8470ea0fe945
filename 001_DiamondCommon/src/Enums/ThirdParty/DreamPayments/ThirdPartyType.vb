' Names each payee and payment operation, coded from 144 to 153.
Imports Newtonsoft.Json
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.DreamPayments
	<Serializable, DataContract(Name:="ThirdPartyType")>
	Public Enum ThirdPartyType
		''' <summary>
		''' Code 151 is skipped between PatchPayee 150 and GetPayeeUsersList 152, so the numbers are
		''' not a count of members.
		''' </summary>
		<EnumMember(Value:="144")> AddPayee = 144
		<EnumMember(Value:="145")> AddPayment = 145
		<EnumMember(Value:="146")> AddNote = 146
		<EnumMember(Value:="147")> GetPaymentStatus = 147
		<EnumMember(Value:="148")> CancelPayment = 148
		<EnumMember(Value:="149")> PatchPayeeUser = 149
		<EnumMember(Value:="150")> PatchPayee = 150
		<EnumMember(Value:="152")> GetPayeeUsersList = 152
		<EnumMember(Value:="153")> GetPayeeUserDetails = 153
	End Enum

End Namespace
