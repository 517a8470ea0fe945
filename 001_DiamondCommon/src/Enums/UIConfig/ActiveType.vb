' Holds a UI state flag: not applicable, visible or enabled, written as the text of 0, 1 or 2.
Imports System.Runtime.Serialization


Namespace Enums.UIConfig
	<DataContract(Name:="ActiveType"), Serializable()>
	Public Enum ActiveType As Integer
		<EnumMember(Value:="0")>
		NA = 0
		<EnumMember(Value:="1")>
		Visible = 1
		<EnumMember(Value:="2")>
		Enable = 2
		'Nothing > 2
	End Enum
End Namespace
