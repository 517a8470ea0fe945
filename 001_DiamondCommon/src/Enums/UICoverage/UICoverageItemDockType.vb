' Gives the left-side dock positions for a UI coverage item. NA is the zero default, and each
' member serializes as its number string.
Imports System.Runtime.Serialization

Namespace Enums.UICoverage

<Serializable()>
<DataContract(Name:="UICoverageItemDockType")>
Public Enum UICoverageItemDockType
	<EnumMember(Value:="0")> NA = 0
	<EnumMember(Value:="1")> TopLeft
	<EnumMember(Value:="2")> MiddleLeft
	<EnumMember(Value:="3")> BottomLeft
End Enum

End Namespace
