' Orders estimate kinds from Initial (0) through Supplement and Revision to Final (3). Each
' serializes as its number in string form and carries a Description label that matches its name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ACDEstimateType")>
	<Serializable()>
	Public Enum ACDEstimateType
		<ComponentModel.Description("Initial")>
		<EnumMember(Value:="0")> Initial = 0
		<ComponentModel.Description("Supplement")>
		<EnumMember(Value:="1")> Supplement = 1
		<ComponentModel.Description("Revision")>
		<EnumMember(Value:="2")> Revision = 2
		<ComponentModel.Description("Final")>
		<EnumMember(Value:="3")> Final = 3
	End Enum
End Namespace
