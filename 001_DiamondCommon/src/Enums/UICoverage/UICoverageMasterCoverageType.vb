' Lists the rules a master coverage setting can apply to a UI coverage item. These cover view-only
' fixed amounts, view-only limits taken from other coverages, deductible filtering, defaulting,
' row alignment and hiding. Members are numbered in order from NA = 0, and each serializes under
' data contracts as the matching numeric string.
Imports System.Runtime.Serialization

Namespace Enums.UICoverage

<Serializable()>
<DataContract(Name:="UICoverageMasterCoverageType")>
Public Enum UICoverageMasterCoverageType


	<EnumMember(Value:="0")> NA = 0

	<EnumMember(Value:="1")> ViewOnlyMasterCoverage

	<EnumMember(Value:="2")> NaAndMasterCoverageSelection

	<EnumMember(Value:="3")> ViewOnly

	<EnumMember(Value:="4")> ViewOnlyOccurrenceLiabilityLimit
	<EnumMember(Value:="5")> ViewOnly2xOccurrenceLiabilityLimit
	<EnumMember(Value:="6")> ViewOnly3xOccurrenceLiabilityLimit
	<EnumMember(Value:="7")> ViewOnly1000
	<EnumMember(Value:="8")> ViewOnlyBlanket
	<EnumMember(Value:="9")> ViewOnlyBuildingLimit
	<EnumMember(Value:="10")> ViewOnlyTotalOfBuildingLimitAndAllPersonalPropertyCoverageLimits

	<EnumMember(Value:="11")> FilterDeductibleByDeductibleCategoryType
	<EnumMember(Value:="12")> FilterDeductibleByOtherThanCollisionType

	<EnumMember(Value:="13")> ViewOnly500

	<EnumMember(Value:="14")> ViewOnlyPersonalPropertyLimit
	<EnumMember(Value:="15")> Hidden
	''' <summary>
	''' AlignRowsNow, AutoAlignRowsOn and AutoAlignRowsOff hold 16 to 18 only because of their
	''' position. Adding a member above them would renumber them and every member after them.
	''' </summary>
	<EnumMember(Value:="16")> AlignRowsNow
	<EnumMember(Value:="17")> AutoAlignRowsOn
	<EnumMember(Value:="18")> AutoAlignRowsOff

	<EnumMember(Value:="19")> ViewOnlyIncluded

	<EnumMember(Value:="20")> ViewOnly25000


	<EnumMember(Value:="21")> ViewOnly250000


	<EnumMember(Value:="22")> ViewOnly5000


	<EnumMember(Value:="23")> ViewOnly10000

	<EnumMember(Value:="24")> ViewOnly2xAssociatedCoverageLimit
	<EnumMember(Value:="25")> ViewOnly3xAssociatedCoverageLimit

	<EnumMember(Value:="26")> FilterDeductibleByOtherThanCollisionSubType

	<EnumMember(Value:="27")> DefaultTo3000

	<EnumMember(Value:="28")> DefaultToParentDeductible
	<EnumMember(Value:="29")> DefaultComboToFirstValue

	<EnumMember(Value:="30")> CheckPropertyNormallyCarriedByYou

	<EnumMember(Value:="31")> Default3xAssociatedCoverageLimit

	<EnumMember(Value:="32")> IsDisableLimit

	<EnumMember(Value:="33")> OccurrenceLiabilityLimit

	<EnumMember(Value:="34")> ViewOnlyAddOn
	
	''' <summary>
	''' The explicit = 36 is needed. Without it this member would follow ViewOnlyAddOn and take 35,
	''' so no member has the value 35. Its EnumMember string "36" matches its stored value.
	''' </summary>
	<EnumMember(Value:="36")> ViewOnlyAggregateLimit = 36
	
End Enum
End Namespace
