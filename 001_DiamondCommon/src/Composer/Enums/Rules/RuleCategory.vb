' Lists the rule categories, each serialized through its EnumMember string. Policy is pinned to 1
' and the rest count up implicitly, so BillingFormRule lands on 8.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace Composer.Enums.Rules

#Region " RuleCategory Enum "

	''' <summary>
	''' RuleCategory enumeration
	''' </summary>
	''' <remarks></remarks>
	<Serializable, DataContract(Name:="RuleCategory")>
	Public Enum RuleCategory

		''' <summary>
		''' Without = 1, Policy would be 0 and every string would be off by one.
		''' </summary>
		<EnumMember(Value:="1")> Policy = 1
		<EnumMember(Value:="2")> Claims
		<EnumMember(Value:="3")> Validation
		<EnumMember(Value:="4")> Defaulting
		<EnumMember(Value:="5")> FormRule
		<EnumMember(Value:="6")> ClaimFormRule
		<EnumMember(Value:="7")> Billing
		<EnumMember(Value:="8")> BillingFormRule

	End Enum

#End Region

End Namespace
