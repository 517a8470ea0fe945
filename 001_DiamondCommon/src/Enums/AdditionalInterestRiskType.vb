' Lists the risk kinds an additional interest can attach to. Every member has an explicit value
' that does not follow declaration order, so reordering lines changes nothing. Each number must
' still be edited together with its EnumMember string. Together the values cover 0 through 11 with
' no gaps.
#Region " Imports "

Imports System.ComponentModel
Imports System.Runtime.Serialization

#End Region

Namespace Enums

#Region " AdditionInterestRiskType Enumerate "

	<Serializable, DataContract(Name:="AdditionalInterestRiskType")>
	Public Enum AdditionalInterestRiskType

		<EditorBrowsable(ComponentModel.EditorBrowsableState.Never), EnumMember(Value:="0")> None = 0
		<EnumMember(Value:="5")> Location = 5
		<EnumMember(Value:="11")> Vehicle = 11
		<EnumMember(Value:="7")> Policy = 7
		<EnumMember(Value:="8")> Equipment = 8
		<EnumMember(Value:="9")> InlandMarine = 9
		<EnumMember(Value:="1")> Boat = 1
		<EnumMember(Value:="3")> OpenReporting = 3
		<EnumMember(Value:="4")> SpecificJob = 4
		<EnumMember(Value:="6")> MobileHome = 6
		<EnumMember(Value:="10")> Trailer = 10
		<EnumMember(Value:="2")> Engine = 2

	End Enum

#End Region

End Namespace
