' Lists billing targets whose explicit values are declared out of numeric order; every value from
' -1 and 0 through 5 is fixed, so reordering members changes nothing.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    ' Added NotEntered
    <Serializable()> _
    <DataContract(Name:="BillTo")> _
    Public Enum BillTo

        <EnumMember(Value:="-1")> _
        NotEntered = -1

        <EnumMember(Value:="5")>
        Account = 5

        <EnumMember(Value:="4")>
        Agent = 4

        <EnumMember(Value:="1")>
        Insured = 1

        <EnumMember(Value:="2")>
        Mortgagee = 2

        <EnumMember(Value:="0")>
        NotAssigned = 0

        <EnumMember(Value:="3")>
        Other = 3

    End Enum

End Namespace
