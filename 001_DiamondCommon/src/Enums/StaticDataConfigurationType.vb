' Five kinds of static data configuration entry, valued 1 to 5, each EnumMember string repeating
' its number; no member is 0.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="StaticDataConfigurationType")> _
Public Enum StaticDataConfigurationType
    <EnumMember(Value:="1")> ModifierType = 1
    <EnumMember(Value:="2")> CoverageCode = 2
    <EnumMember(Value:="3")> LiquorLiabilityClassCodeType = 3
    <EnumMember(Value:="4")> ModifierOption = 4
    <EnumMember(Value:="5")> InclusionExclusionType = 5
End Enum
End Namespace
