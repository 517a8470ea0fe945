' Enumerates the kinds of condition a rule can test, such as agency, user, state, coverage or
' workflow queue. No member has an explicit value, so numbering starts at 0 with NA and follows
' declaration order. The EnumMember strings match that order; for example, AssignedToUserType is
' the eighteenth member and so 17.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace Composer.Enums.Rules

#Region " RuleConditionType Enum "

	''' <summary>
	''' RuleConditionType enumeration
	''' </summary>
	''' <remarks></remarks>
	<Serializable, DataContract(Name:="RuleConditionType")>
	Public Enum RuleConditionType

		''' <summary>
		''' NA is 0, the value an uninitialized field of this type holds.
		''' </summary>
		<EnumMember(Value:="0")> NA
		<EnumMember(Value:="1")> Agency
		<EnumMember(Value:="2")> TransactionType
		<EnumMember(Value:="3")> Producer
		<EnumMember(Value:="4")> User
		<EnumMember(Value:="5")> UserGroup
		<EnumMember(Value:="6")> PolicyStatus
		<EnumMember(Value:="7")> QuoteType
		<EnumMember(Value:="8")> UserCategory
		<EnumMember(Value:="9")> WorkflowQueue
		<EnumMember(Value:="10")> Company
		<EnumMember(Value:="11")> State
		<EnumMember(Value:="12")> LineOfBusiness
		<EnumMember(Value:="13")> HasCoverage
		<EnumMember(Value:="14")> IsNewForm
		<EnumMember(Value:="15")> RuleOverride
		<EnumMember(Value:="16")> PackagePolicy
		<EnumMember(Value:="17")> AssignedToUserType

	End Enum

#End Region

End Namespace
