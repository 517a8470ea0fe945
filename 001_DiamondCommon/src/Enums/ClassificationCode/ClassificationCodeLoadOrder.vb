' Load steps for classification codes, numbered 0 to 4 from declaration order rather than explicit
' values.
Imports System
Imports System.Runtime.Serialization

Namespace Enums.ClassificationCode
<Serializable()>
<DataContractAttribute(Name:="ClassificationCodeLoadOrder")>
Public Enum ClassificationCodeLoadOrder As Integer
	<EnumMemberAttribute(Value:="0")> ClassificationCodeLink
	<EnumMemberAttribute(Value:="1")> Coverages
	<EnumMemberAttribute(Value:="2")> ClassificationCodeCoverageLink
	<EnumMemberAttribute(Value:="3")> ClassificationCode
	''' <summary>
	''' MaxClassificationCodeNum is 4, the number of members before it. The serialized strings are
	''' fixed, so inserting a member above it would shift the numbers away from those strings.
	''' </summary>
	<EnumMemberAttribute(Value:="4")> MaxClassificationCodeNum
End Enum

End Namespace
