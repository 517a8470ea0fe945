' Lists billing methods, with NotEntered set to -1 and None to 0, so Agency and Direct take 1 and
' 2 implicitly, matching their EnumMember text.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    <Serializable()> _
    <DataContract(Name:="BillMethod")> _
    Public Enum BillMethod

        <EnumMember(Value:="-1")> _
        NotEntered = -1

        <EnumMember(Value:="0")> _
        None = 0

        <EnumMember(Value:="1")>
        Agency

        <EnumMember(Value:="2")>
        Direct

    End Enum

End Namespace
