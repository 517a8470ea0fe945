' Address match results for tax code lookup, with NotAssigned at 0 as the unset value. CountyMatch
' sits at 7, above NoMatch at 6.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="TaxCodeAddressMatchType")> _
Public Enum TaxCodeAddressMatchType
    <EnumMember(Value:="0")> NotAssigned = 0
    <EnumMember(Value:="1")> ExactMatch = 1
    <EnumMember(Value:="2")> StreetMatch = 2
    <EnumMember(Value:="3")> UnnumberedMatch = 3
    <EnumMember(Value:="4")> ZipMatch = 4
    <EnumMember(Value:="5")> PostalMatch = 5
    <EnumMember(Value:="6")> NoMatch = 6
    <EnumMember(Value:="7")> CountyMatch = 7
End Enum
End Namespace
