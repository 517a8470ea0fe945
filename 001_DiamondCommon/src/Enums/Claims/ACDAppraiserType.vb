' Defines three appraiser kinds, numbered 0 to 2. Each carries Description display text and
' serializes as its number in string form.
Namespace Enums.Claims
	Public Enum ACDAppraiserType
		<ComponentModel.Description("N/A")>
		<Runtime.Serialization.EnumMember(Value:="0")> NA = 0
		<ComponentModel.Description("Staff")>
		<Runtime.Serialization.EnumMember(Value:="1")> Staff = 1
		<ComponentModel.Description("ACD")>
		<Runtime.Serialization.EnumMember(Value:="2")> ACD = 2
	End Enum

End Namespace
