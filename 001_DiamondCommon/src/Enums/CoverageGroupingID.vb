' Orders coverages into groups numbered from none (0) up to quintenary (5), with no gaps. An unset
' field reads as none because none is 0, and each EnumMember text is the member's number.
Namespace Enums

    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(CoverageGroupingID))>
    Public Enum CoverageGroupingID

        <Runtime.Serialization.EnumMember(Value:="0")>
        none = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        primary = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        secondary = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        tertiary = 3

        <Runtime.Serialization.EnumMember(Value:="4")>
        quarternary = 4

        <Runtime.Serialization.EnumMember(Value:="5")>
        quintenary = 5

    End Enum

End Namespace
