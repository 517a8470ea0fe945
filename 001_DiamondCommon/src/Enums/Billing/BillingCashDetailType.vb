' Categorizes cash detail lines by values 0 to 5; None is 0 because it is first, and the rest are
' fixed explicitly, so declaration order is free.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    <Serializable()> _
    <DataContract(Name:="BillingCashDetailType")> _
    Public Enum BillingCashDetailType

        <EnumMember(Value:="0")> _
        None

        <EnumMember(Value:="3")> _
        Mchg = 3

        <EnumMember(Value:="4")> _
        Overpay = 4

        <EnumMember(Value:="1")> _
        Premium = 1

        <EnumMember(Value:="5")> _
        PremiumCredit = 5

        <EnumMember(Value:="2")> _
        Schg = 2

    End Enum

End Namespace
