' Records what happened to an additional interest list entry: add, edit, delete, inactivate or
' reactivate, numbered 1 to 5. None is 0, the default, and EditorBrowsable hides it from
' IntelliSense.
#Region " Imports "

Imports System.ComponentModel
Imports System.Runtime.Serialization

#End Region

Namespace Enums

#Region " AdditionalInterestListHistoryType Enum "

	<Serializable, DataContract(Name:="AdditionalInterestListHistoryType")>
	Public Enum AdditionalInterestListHistoryType

		<EditorBrowsable(ComponentModel.EditorBrowsableState.Never), EnumMember(Value:="0")> None = 0
		<EnumMember(Value:="1")> Add = 1
		<EnumMember(Value:="2")> Edit = 2
		<EnumMember(Value:="3")> Delete = 3
		<EnumMember(Value:="4")> Inactivate = 4
		<EnumMember(Value:="5")> Reactivate = 5

	End Enum

#End Region

End Namespace
