' Renewal handling options numbered 0 to 2. Besides the EnumMember string, each member carries a
' Description attribute that can be read by reflection and gives its display text.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace Enums

#Region " AutomaticRenewalOptionType Enumerater "

	<Serializable, DataContract(Name:="AutomaticRenewalOptionType")>
	Public Enum AutomaticRenewalOptionType
		<EnumMember(Value:="0"), System.ComponentModel.Description("No Automatic Renewals")> NoAutomaticRenewals
		<EnumMember(Value:="1"), System.ComponentModel.Description("Automatic Renewals")> AutomaticRenewals
		<EnumMember(Value:="2"), System.ComponentModel.Description("Renewal Offers")> RenewalOffers
	End Enum

#End Region

End Namespace
