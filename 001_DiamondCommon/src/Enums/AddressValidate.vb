' Result of matching an address: ExactMatch is 0, PartialMatch is 1 and NoMatch is 3.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace Enums

#Region " AddressValidate Enumerator "

	''' <summary>
	''' The AddressValidate Enumerator
	''' </summary>
	<Serializable, DataContract(Name:="AddressValidate")>
	Public Enum AddressValidate
		<EnumMember(Value:="0")> ExactMatch = 0
		<EnumMember(Value:="1")> PartialMatch = 1
		''' <summary>
		''' NoMatch is 3, not 2, and no member has the value 2.
		''' </summary>
		<EnumMember(Value:="3")> NoMatch = 3
	End Enum

#End Region

End Namespace
