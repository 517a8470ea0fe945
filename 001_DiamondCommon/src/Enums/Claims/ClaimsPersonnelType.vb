Imports System.Runtime.Serialization

Namespace Enums.Claims
	''' <summary>
	''' Zero is None, the value of an unset field. Roles 1 to 4 each have a fixed wire value that
	''' equals their number.
	''' </summary>
	<Serializable(), DataContract(Name:="ClaimsPersonnelType")> _
	Public Enum ClaimsPersonnelType
        '1 suite as of 17 oct 2013 doesn't actually use this value (public boolean = 0)

        <EnumMember(Value:="0")>
        None = 0
        <EnumMember(Value:="1")>
        Administrator = 1
		<EnumMember(Value:="2")>
		Assistant = 2
		<EnumMember(Value:="3")>
		Adjuster = 3
        <EnumMember(Value:="4")>
        LegalStaff = 4
    End Enum
End Namespace
