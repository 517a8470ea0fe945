' Names the identifying field a mismatch was flagged on, such as licence number, name parts, birth
' date, SSN, gender or suffix.
Namespace Enums.ThirdParty.ChoicePoint
	<Serializable, System.Runtime.Serialization.DataContract(Name:="ChoicePointMismatchIndicatorType")>
	Public Enum ChoicePointMismatchIndicatorType
		''' <summary>
		''' Values are implicit and positional, NotAssigned 0 through Suffix 8, so inserting a
		''' member mid-list would shift later numbers away from their EnumMember strings;
		''' Browsable(False) hides NotAssigned from designer lists.
		''' </summary>
		<System.Runtime.Serialization.EnumMember(Value:="0"), System.ComponentModel.Browsable(False)> NotAssigned
		<System.Runtime.Serialization.EnumMember(Value:="1")> DriverLicenseNumber
		<System.Runtime.Serialization.EnumMember(Value:="2")> LastName
		<System.Runtime.Serialization.EnumMember(Value:="3")> FirstName
		<System.Runtime.Serialization.EnumMember(Value:="4")> MiddleName
		<System.Runtime.Serialization.EnumMember(Value:="5")> DateOfBirth
		<System.Runtime.Serialization.EnumMember(Value:="6")> SocialSecurityNumber
		<System.Runtime.Serialization.EnumMember(Value:="7")> Gender
		<System.Runtime.Serialization.EnumMember(Value:="8")> Suffix
	End Enum
End Namespace
