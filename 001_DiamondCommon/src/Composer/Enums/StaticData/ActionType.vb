' Lists which operations an item allows, as combinations of add, edit and delete numbered 0 to 7,
' with NA as 0. The combined members are plain values, not flags, so AddEdit (2) cannot be tested
' bit by bit against Add (1) or Edit (7).
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace Composer.Enums.StaticData

#Region " ActionType Class "

	''' <summary>
	''' ActionType enumeration
	''' </summary>
	''' <remarks></remarks>
	<Serializable, DataContract(Name:="ActionType")>
	Public Enum ActionType

		<EnumMember(Value:="0")> NA
		<EnumMember(Value:="1")> Add
		<EnumMember(Value:="2")> AddEdit
		<EnumMember(Value:="3")> AddEditDelete
		<EnumMember(Value:="4")> AddDelete
		<EnumMember(Value:="5")> EditDelete
		<EnumMember(Value:="6")> Delete
		<EnumMember(Value:="7")> Edit

	End Enum

#End Region

End Namespace
