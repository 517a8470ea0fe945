' Gives the two end states of a third-party call, Completed 35 and ErrorReceived 36. The contract
' name on the attribute, not the type name, is what data-contract clients see.
Imports Newtonsoft.Json
Imports System.Runtime.Serialization
Namespace Enums.ThirdParty.CoreLogic

	<Serializable, DataContract(Name:="CoredLogicThirdPartyStatus")>
	Public Enum CoreLogicThirdPartyStatus
		<EnumMember(Value:="35")> Completed = 35
		<EnumMember(Value:="36")> ErrorReceived = 36
	End Enum

End Namespace
