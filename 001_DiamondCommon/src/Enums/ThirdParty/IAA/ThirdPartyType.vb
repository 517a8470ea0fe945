' Names the assignment messages: standard, update, cancel, life-cycle update, title work and title
' direct. They are coded contiguously from 74 to 79.
Namespace Enums.ThirdParty.IAA

	<Serializable, System.Runtime.Serialization.DataContract(Name:="ThirdPartyType")>
	Public Enum ThirdPartyType
		<System.Runtime.Serialization.EnumMember(Value:="74")> StandardAssignment = 74
		<System.Runtime.Serialization.EnumMember(Value:="75")> UpdateAssignment = 75
		<System.Runtime.Serialization.EnumMember(Value:="76")> CancelAssignment = 76
		<System.Runtime.Serialization.EnumMember(Value:="77")> LifeCycleUpdate = 77
		<System.Runtime.Serialization.EnumMember(Value:="78")> TitleWorkAssignment = 78
		<System.Runtime.Serialization.EnumMember(Value:="79")> TitleDirect = 79
	End Enum

End Namespace
