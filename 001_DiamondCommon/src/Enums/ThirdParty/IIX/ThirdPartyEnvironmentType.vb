' Selects the provider environment: Test 1, Production 2 or Support 3. NotAssigned 0 is the value
' an unset field holds, and it is hidden from designer lists.
Imports System.ComponentModel

Namespace Enums.ThirdParty.IIX
	<Serializable, System.Runtime.Serialization.DataContract(Name:="ThirdPartyEnvironmentType")>
	Public Enum ThirdPartyEnvironmentType
		<System.Runtime.Serialization.EnumMember(Value:="0"), System.ComponentModel.Browsable(False)> NotAssigned
		<System.Runtime.Serialization.EnumMember(Value:="1")> Test
		<System.Runtime.Serialization.EnumMember(Value:="2")> Production
		<System.Runtime.Serialization.EnumMember(Value:="3")> Support
	End Enum
End Namespace
