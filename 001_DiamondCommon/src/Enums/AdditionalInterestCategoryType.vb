' Groups additional interests by the part of a policy they attach to, from location and vehicle to
' scheduled item and aircraft. NA is pinned at 0 and the rest count up implicitly, so Aircraft is
' 11.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace Enums

#Region " AdditionalInterestCategoryType Enum "

	<Serializable, DataContract(Name:="AdditionalInterestCategoryType")>
	Public Enum AdditionalInterestCategoryType

		<EnumMember(Value:="0")> NA = 0
		<EnumMember(Value:="1")> Location
		<EnumMember(Value:="2")> Vehicle
		<EnumMember(Value:="3")> InlandMarine
		<EnumMember(Value:="4")> BarnBuilding
		<EnumMember(Value:="5")> RVWatercraft
		<EnumMember(Value:="6")> SectionCoverage
		<EnumMember(Value:="7")> PolicyLevel
		<EnumMember(Value:="8")> HomeBasedBusiness
		<EnumMember(Value:="9")> ScheduledItem
		<EnumMember(Value:="10")> Motorcycle
		<EnumMember(Value:="11")> Aircraft

	End Enum

#End Region

End Namespace
