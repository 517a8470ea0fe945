' Holds one product code, 8, exposed under the contract name DHIProductType.
Namespace Enums.ThirdParty.DHI
	<Serializable, System.Runtime.Serialization.DataContract(Name:="DHIProductType")>
	Public Enum ProductType
		<System.Runtime.Serialization.EnumMember(Value:="8")> DHIDriverSearch = 8

	End Enum
End Namespace
