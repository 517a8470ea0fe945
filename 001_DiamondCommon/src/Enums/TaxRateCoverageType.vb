' Tax rate coverage groupings numbered 0 to 6 with NotAssigned at 0, so an unset field serializes
' as "0". IndivisibleFireCasualty sits at 6, after AllOthers.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="TaxRateCoverageType")> _
Public Enum TaxRateCoverageType
    <EnumMember(Value:="0")> NotAssigned = 0
    <EnumMember(Value:="1")> FireAlliedPerils = 1
    <EnumMember(Value:="2")> CasualtyLiability = 2
    <EnumMember(Value:="3")> Vehicle = 3
    <EnumMember(Value:="4")> InlandMarine = 4
    <EnumMember(Value:="5")> AllOthers = 5
    <EnumMember(Value:="6")> IndivisibleFireCasualty = 6
End Enum
End Namespace
