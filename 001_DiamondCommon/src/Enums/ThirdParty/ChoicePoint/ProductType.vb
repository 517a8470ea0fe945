' Lists the report products that can be ordered, with None as 0.
Imports Diamond.Common.Enums.ThirdParty.ChoicePoint

Namespace Enums.ThirdParty.ChoicePoint
	''' <summary>
	''' The contract name carries a prefix that the CLR type name lacks, and the contract name is
	''' what data-contract clients see.
	''' </summary>
	<Serializable, System.Runtime.Serialization.DataContract(Name:="ChoicePointProductType")>
	Public Enum ProductType
		<System.Runtime.Serialization.EnumMember(Value:="0")> None
		<System.Runtime.Serialization.EnumMember(Value:="1")> MVR
		<System.Runtime.Serialization.EnumMember(Value:="2")> CLUEAuto
		<System.Runtime.Serialization.EnumMember(Value:="3")> CLUEProp	
		<System.Runtime.Serialization.EnumMember(Value:="4")> CreditLocation 
		<System.Runtime.Serialization.EnumMember(Value:="5")> CreditVehicle
		<System.Runtime.Serialization.EnumMember(Value:="6")> SAQ
		<System.Runtime.Serialization.EnumMember(Value:="7")> AutoDataPrefill 'AIRPlus
		''' <summary>
		''' The first eight members count up implicitly from 0 to 7; this one jumps to 12, which
		''' leaves 8 through 11 unused in this enum.
		''' </summary>
		<System.Runtime.Serialization.EnumMember(Value:="12")> AutoDataPrefillCommercial = 12 'AIRPlus Commercial
	End Enum
End Namespace
