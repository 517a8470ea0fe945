' Identifies four contributing vendors numbered 1 to 4, serialized as their number strings.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimContributionVendorType")>
	<Serializable()>
	Public Enum ClaimContributionVendorType
		<ComponentModel.Description("A-Plus")>
		<EnumMember(Value:="1")> APlus = 1
		<ComponentModel.Description("CLUE")>
		<EnumMember(Value:="2")> CLUE = 2
		<ComponentModel.Description("NCCI Indemnity Data Call")>
		<EnumMember(Value:="3")> NCCI = 3
		''' <summary>
		''' This member has no Description attribute, unlike the three above it.
		''' </summary>
		<EnumMember(Value:="4")> XactwareClaimSearch = 4
	End Enum
End Namespace
