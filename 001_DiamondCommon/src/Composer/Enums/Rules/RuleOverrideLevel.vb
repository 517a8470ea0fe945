' Gives the scope of a rule override, from NA at 0 through All, PackagePart and Risk at 3,
' numbered by declaration order.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace Composer.Enums.Rules

#Region " RuleOverrideLevel Enum "

	''' <summary>
	''' RuleOverrideLevel enumeration
	''' </summary>
	<Serializable, DataContract(Name:="RuleOverrideLevel")>
	Public Enum RuleOverrideLevel

		<EnumMember(Value:="0")> NA
		<EnumMember(Value:="1")> All
		<EnumMember(Value:="2")> PackagePart
		<EnumMember(Value:="3")> Risk

	End Enum

#End Region

End Namespace
