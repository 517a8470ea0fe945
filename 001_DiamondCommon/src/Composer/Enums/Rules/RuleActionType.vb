' Enumerates the actions a rule can take, grouped by prefix into policy, claim, validation and
' billing families, plus defaulting, form, diary, note and milestone actions. DataContract
' serialization writes each member's EnumMember string in place of its name, and those strings
' repeat the numeric values by hand. Inserting or reordering a member shifts the implicit numbers
' after it, so they no longer match their strings.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace Composer.Enums.Rules

#Region " RuleActionType Enum "

	''' <summary>
	''' RuleActionType enumeration
	''' </summary>
	''' <remarks></remarks>
	<Serializable, DataContract(Name:="RuleActionType")>
	Public Enum RuleActionType

		''' <summary>
		''' NotSpecified is -1, outside the 1 to 30 range the other members use.
		''' </summary>
		<EnumMember(Value:="-1")> NotSpecified = -1
		''' <summary>
		''' The explicit 1 restarts counting after -1. Without it this member would be 0, and every
		''' later value would be one lower than its EnumMember string.
		''' </summary>
		<EnumMember(Value:="1")> Policy_TransferPolicy = 1
		<EnumMember(Value:="2")> Policy_StopWithError
		<EnumMember(Value:="3")> Policy_StopWithWarning
		<EnumMember(Value:="4")> Policy_BypassUWApproval
		<EnumMember(Value:="5")> Policy_UWApprovalRequired
		<EnumMember(Value:="6")> Claim_TransferPolicy
		<EnumMember(Value:="7")> Claim_StopWithError
		<EnumMember(Value:="8")> Claim_StopWithWarning
		<EnumMember(Value:="9")> Claim_BypassUWApproval
		<EnumMember(Value:="10")> Claim_UWApprovalRequired
		<EnumMember(Value:="11")> Validation_TransferPolicy
		<EnumMember(Value:="12")> Validation_StopWithError
		<EnumMember(Value:="13")> Validation_StopWithWarning
		<EnumMember(Value:="14")> Validation_BypassUWApproval
		<EnumMember(Value:="15")> Validation_UWApprovalRequired
		''' <summary>
		''' Defaulting is 16 here, but RuleCategory.Defaulting is 4 and RuleType.Defaulting is 15,
		''' so converting between these enums by number gives the wrong member.
		''' </summary>
		<EnumMember(Value:="16")> Defaulting
		<EnumMember(Value:="17")> FormAttach
		<EnumMember(Value:="18")> FormSuppress
		<EnumMember(Value:="19")> CreateDiaryItem
		<EnumMember(Value:="20")> Claim_CreateDiaryItem
		<EnumMember(Value:="21")> AddNote
		<EnumMember(Value:="22")> Claim_AddNote
		<EnumMember(Value:="23")> Claim_FormAttach
		<EnumMember(Value:="24")> Claim_CreateMilestone
		<EnumMember(Value:="25")> Claim_CompleteMilestone
		<EnumMember(Value:="26")> Claim_AddMilestoneForm
		<EnumMember(Value:="27")> Billing_TransferPolicy
		<EnumMember(Value:="28")> Billing_StopWithError
		<EnumMember(Value:="29")> Billing_StopWithWarning
		<EnumMember(Value:="30")> Billing_FormAttach

	End Enum

#End Region

End Namespace
