' Tells a detail page whether it is adding or editing. Add is 0, so an unset mode reads as Add.
#Region " Imports "

Imports System.Runtime.Serialization


#End Region

Namespace Enums

#Region " AI_Detail_PageDisplayMode Enumerator "

	<Serializable, DataContract(Name:="AI_Detail_PageDisplayMode")>
	Public Enum AI_Detail_PageDisplayMode
		<EnumMember(Value:="0")> Add
		<EnumMember(Value:="1")> Edit
	End Enum

#End Region

End Namespace
