' Names the source a UI coverage item's special default can come from: the current location, the
' current building or the transaction effective date. NA means no special default.
Imports System.Runtime.Serialization

Namespace Enums.UICoverage

<Serializable()>
<DataContract(Name:="UICoverageSpecialDefaultType")>
Public Enum UICoverageSpecialDefaultType
	<EnumMember(Value:="0")> NA = 0
	<EnumMember(Value:="1")> FromCurrentLocationValue
	<EnumMember(Value:="2")> FromCurrentBuildingValue
	<EnumMember(Value:="3")> FromTransactionEffectiveDate
End Enum

End Namespace
