' Numbers the claim control tabs from NA (0) to FirstPartySubro (20) for data-contract
' serialization.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimControlTab")>
	<Serializable()>
	Public Enum ClaimControlTab
		<EnumMember(Value:="0")> NA = 0
		''' <summary>
		''' From here on the values are implicit, each one more than the previous member, so Main is
		''' 1 and FirstPartySubro is 20. These match the EnumMember strings only while the order
		''' stays as it is; inserting a member would shift every later value.
		''' </summary>
		<EnumMember(Value:="1")> Main
		<EnumMember(Value:="2")> ReportedInsured
		<EnumMember(Value:="3")> PoliceFire
		<EnumMember(Value:="4")> Activity
		<EnumMember(Value:="5")> NotifyUw
		<EnumMember(Value:="6")> Forms
		<EnumMember(Value:="7")> Attachments
		<EnumMember(Value:="8")> Personnel
		<EnumMember(Value:="9")> Vehicles
		<EnumMember(Value:="10")> Properties
        <EnumMember(Value:="11")> Aircrafts
        <EnumMember(Value:="12")> Airports
        <EnumMember(Value:="13")> Witness
		<EnumMember(Value:="14")> AOB
		<EnumMember(Value:="15")> CoverageIssues
		<EnumMember(Value:="16")> PetInfo
		<EnumMember(Value:="17")> Xactware
		<EnumMember(Value:="18")> ISOClaimSearch
		<EnumMember(Value:="19")> DOIList
		<EnumMember(Value:="20")> FirstPartySubro
	End Enum
End Namespace
