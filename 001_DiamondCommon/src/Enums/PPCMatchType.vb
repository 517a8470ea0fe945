' Records the outcome of a PPC match: not applicable, no match, exact match or zip match. Implicit
' values 0 to 3 mirror the EnumMember strings.
Namespace Enums

    <Serializable()> <Runtime.Serialization.DataContract(Name:="PPCMatchType")> Public Enum PPCMatchType
        <Runtime.Serialization.EnumMember(Value:="0")> NA
        <Runtime.Serialization.EnumMember(Value:="1")> NoMatch
        <Runtime.Serialization.EnumMember(Value:="2")> ExactMatch
        <Runtime.Serialization.EnumMember(Value:="3")> ZipMatch
    End Enum

End Namespace
