' Grades fault on a scale from Undetermined (1) to PrincipallyAtFault (5), each with a Description
' that matches its name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimCLUEFault")>
	<Serializable()>
	Public Enum ClaimCLUEFault
		''' <summary>
		''' There is no zero member, so an unset field holding 0 matches none of these values.
		''' </summary>
		<ComponentModel.Description("Undetermined")>
		<EnumMember(Value:="1")> Undetermined = 1
		<ComponentModel.Description("AtFault")>
		<EnumMember(Value:="2")> AtFault = 2
		<ComponentModel.Description("NotAtFault")>
		<EnumMember(Value:="3")> NotAtFault = 3
		<ComponentModel.Description("PartiallyAtFault")>
		<EnumMember(Value:="4")> PartiallyAtFault = 4
		<ComponentModel.Description("PrincipallyAtFault")>
		<EnumMember(Value:="5")> PrincipallyAtFault = 5
	End Enum
End Namespace
