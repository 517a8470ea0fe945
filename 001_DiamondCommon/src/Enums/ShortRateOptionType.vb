' Lists the ways a short rate can be applied; each is serialized as its number in string form and
' displayed with its Description text.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums

<Serializable(), DataContractAttribute()> Public Enum ShortRateOptionType
    <EnumMember(Value:="1"), Description("10% Extra")> TenPercentExtra = 1
    <EnumMember(Value:="2"), Description("Short Rate Table")> ShortRateTable = 2
    <EnumMember(Value:="3"), Description("Company Specific Code")> CompanySpecificCode = 3
End Enum
End Namespace
