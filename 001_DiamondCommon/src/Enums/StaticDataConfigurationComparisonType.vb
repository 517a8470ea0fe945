' Nine comparison modes, numbered 0 to 8 and serialized as those numbers in string form: equality,
' then strict and inclusive greater or less, each in an Any and an All form.
Imports System.Runtime.Serialization

Namespace Enums

<Serializable(), DataContractAttribute()> Public Enum StaticDataConfigurationComparisonType
    <EnumMember(Value:="0")> EqualTo = 0
    <EnumMember(Value:="1")> GreaterThanAny = 1
    <EnumMember(Value:="2")> LessThanAny = 2
    <EnumMember(Value:="3")> GreaterThanOrEqualToAny = 3
    <EnumMember(Value:="4")> LessThanOrEqualToAny = 4
    <EnumMember(Value:="5")> GreaterThanAll = 5
    <EnumMember(Value:="6")> LessThanAll = 6
    <EnumMember(Value:="7")> GreaterThanOrEqualToAll = 7
    <EnumMember(Value:="8")> LessThanOrEqualToAll = 8
End Enum
End Namespace
