' Identifies billing grids 0 to 5 with explicit values listed alphabetically, so Statement is 0,
' and therefore the default, despite being declared last.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    <Serializable()> _
    <DataContract(Name:="BillingGridType")> _
    Public Enum BillingGridType

        <EnumMember(Value:="2")>
        AccountsReceivable = 2

        <EnumMember(Value:="5")>
        All = 5

        <EnumMember(Value:="3")> _
        Detail = 3

        <EnumMember(Value:="1")> _
        Future = 1

        <EnumMember(Value:="4")> _
        History = 4

        <EnumMember(Value:="0")> _
        Statement = 0

    End Enum

End Namespace
