Option Explicit On
Option Strict On
Option Infer Off


#Region " Imports "

Imports System.ComponentModel
Imports System.Runtime.Serialization

#End Region

Namespace Enums

#Region " ASFilterResult Enumerater "
	''' <summary>
	'''   ASFilterResult indicate found or not found
	''' </summary>
	<Serializable(), DataContract(Name:="ASFilterResult")>
	Public Enum ASFilterResult
		<EnumMember(Value:="0"), EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> None 'index 0 is not used, because a blank combo box indexes with a 0 and this should never be sent to the business
		''' <summary>
		''' These two are implicitly 1 and 2 because they follow None. Reordering them requires
		''' updating the EnumMember strings.
		''' </summary>
		<EnumMember(Value:="1")> FILTERRESULT_FOUND
		<EnumMember(Value:="2")> FILTERRESULT_NOTFOUND
	End Enum

#End Region

End Namespace
