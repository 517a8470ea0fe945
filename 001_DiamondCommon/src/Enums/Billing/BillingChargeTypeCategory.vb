' Categorizes configured charge types 0 to 5; Premium, Schg and Mchg share values 1 to 3 with
' BillingCashDetailType, but 4 is Credit here where that enum uses Overpay.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    ''' <summary>
    ''' Categories of charge types that are set up.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="BillingChargeTypeCategory")>
    Public Enum BillingChargeTypeCategory

        <EnumMember(Value:="0")>
        None = 0

        <EnumMember(Value:="4")>
        Credit = 4

        <EnumMember(Value:="3")>
        Mchg = 3

        <EnumMember(Value:="5")>
        PremCredit = 5

        <EnumMember(Value:="1")>
        Premium = 1

        <EnumMember(Value:="2")>
        Schg = 2

    End Enum

End Namespace
