' Offers a product choice with MVR 1 as its only real member, and NotAssigned 0 hidden from
' designer lists.
Imports System.ComponentModel

Namespace Enums.ThirdParty.IIX
	<Serializable, System.Runtime.Serialization.DataContract(Name:="IIXProductType")>
	Public Enum ProductType
		<System.Runtime.Serialization.EnumMember(Value:="0"), System.ComponentModel.Browsable(False)> NotAssigned
		<System.Runtime.Serialization.EnumMember(Value:="1")> MVR
	End Enum
End Namespace
