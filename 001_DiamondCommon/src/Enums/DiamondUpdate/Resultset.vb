Imports System.Runtime.Serialization

Namespace Enums.DiamondUpdate
''' <summary>
''' Values run 0 to 41 with no gaps, and each wire string equals its integer. Every value is
''' explicit, so reordering members changes nothing. Reusing a number does change which result set a
''' stored or exchanged value names, so new entries start at 42.
''' </summary>
<Serializable()> _
<DataContract(Name:="Resultset")> _
Public Enum Resultset As Integer
	''' <summary>
	''' Zero is the default of any Resultset that is never assigned, so an uninitialised field or
	''' array element reads as Rules rather than as an empty or missing choice.
	''' </summary>
	<EnumMember(Value:="0")> Rules = 0
	<EnumMember(Value:="1")> RulesRuleTypeLink = 1
	<EnumMember(Value:="2")> WebVersion = 2
	<EnumMember(Value:="3")> RatingVersion = 3
	<EnumMember(Value:="4")> FormVersion = 4
	<EnumMember(Value:="5")> Menu = 5
	<EnumMember(Value:="6")> MenuItem = 6
	<EnumMember(Value:="7")> Theme = 7
	<EnumMember(Value:="8")> ThemeTag = 8
	<EnumMember(Value:="9")> Site = 9
	<EnumMember(Value:="10")> Version = 10
	<EnumMember(Value:="11")> StaticData = 11
	<EnumMember(Value:="12")> RulesWebTab = 12
	<EnumMember(Value:="13")> WebControls = 13
	<EnumMember(Value:="14")> WebAttributes = 14
	<EnumMember(Value:="15")> SystemRules = 15
	<EnumMember(Value:="16")> Forms = 16
	''' <summary>
	''' The data contract writes the Value string, not the member name, so renaming a member keeps
	''' serialized data readable. Editing a Value string breaks agreement with data already written.
	''' </summary>
	<EnumMember(Value:="17")> ProductExtensionAssemblies = 17
	<EnumMember(Value:="18")> ProductExtensionClasses = 18
	<EnumMember(Value:="19")> ProductExtensionMethods = 19
	<EnumMember(Value:="20")> ProductExtensionReferences = 20
	<EnumMember(Value:="21")> ProductExtensionImports = 21
	<EnumMember(Value:="22")> WebWorkflows = 22
	<EnumMember(Value:="23")> AddFormVersions = 23
	<EnumMember(Value:="24")> UnderwritingVersions = 24
	<EnumMember(Value:="25")> ProductExtensionContainers = 25
	<EnumMember(Value:="26")> ProductExtensionMembers = 26
	<EnumMember(Value:="27")> WebVersionConfig = 27
	<EnumMember(Value:="28")> WebVersionControllerConfig = 28
	<EnumMember(Value:="29")> WebVersionControllerVerticalConfig = 29
	<EnumMember(Value:="30")> WebTab = 30
	<EnumMember(Value:="31")> WebVersionWebTabLink = 31
	<EnumMember(Value:="32")> WebTabWebAttributeLink = 32
	<EnumMember(Value:="33")> WebTabWebControlLink = 33
	<EnumMember(Value:="34")> WebTabWebTriggerLink = 34
	<EnumMember(Value:="35")> WebTabWebWorkflowLink = 35
	<EnumMember(Value:="36")> WebTrigger = 36
	<EnumMember(Value:="37")> WebVersionWebTriggerLink = 37
	<EnumMember(Value:="38")> WebControlWebAttributeLink = 38
	<EnumMember(Value:="39")> WebVersionWebWorkflowLink = 39
	<EnumMember(Value:="40")> WebWorkflowChildWebTabLink = 40
	''' <summary>
	''' Each member needs its own EnumMember attribute, because under a data contract
	''' DataContractSerializer refuses to write or read an enum value without one. A plain cast
	''' still accepts any Integer, such as 42, so code turning integers into Resultset values cannot
	''' rely on the cast to reject unknown numbers.
	''' </summary>
	<EnumMember(Value:="41")> RulesPrintEvent = 41
End Enum
End Namespace
