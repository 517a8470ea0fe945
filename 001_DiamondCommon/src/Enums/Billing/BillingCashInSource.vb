' Enumerates where incoming cash came from, using -1 for not entered and each integer from 0 to 18
' exactly once, declared mostly in alphabetical rather than numeric order.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    ''' <summary>
    ''' The source of cash used for all cash transactions.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="BillingCashInSource")> _
    Public Enum BillingCashInSource

        ''' <summary>
        ''' Every member sets its value explicitly, so a new entry needs an unused number, the next
        ''' free being 19, with matching EnumMember text.
        ''' </summary>
        <EnumMember(Value:="-1")> _
        NotEntered = -1

        <EnumMember(Value:="13")>
        AgencyBill = 13

        <EnumMember(Value:="4")>
        AgencyCheck = 4

        <EnumMember(Value:="8")>
        AgencyEft = 8

        <EnumMember(Value:="2")>
        Cash = 2

        <EnumMember(Value:="11")>
        CreditCard = 11

        <EnumMember(Value:="14")>
        Dividend = 14

        <EnumMember(Value:="6")>
        Eft = 6

        <EnumMember(Value:="1")>
        InsuredCheck = 1

        <EnumMember(Value:="9")>
        IvrCreditCard = 9

        <EnumMember(Value:="3")>
        MoneyOrder = 3

        <EnumMember(Value:="5")>
        MortgageCheck = 5

        <EnumMember(Value:="0")>
        NA = 0

        <EnumMember(Value:="12")>
        Payroll = 12

        <EnumMember(Value:="10")>
        PostDatedCheck = 10

        <EnumMember(Value:="7")>
        RetailLockbox = 7

        ''' <summary>
        ''' ManualLockbox through RecurringCreditCard hold 15 to 18 and sit outside the alphabetical
        ''' order of the entries above them.
        ''' </summary>
        <EnumMember(Value:="15")>
        ManualLockbox = 15

        <EnumMember(Value:="16")>
        PayrollDeduction = 16

        <EnumMember(Value:="17")>
        ECheck = 17

        <EnumMember(Value:="18")>
        RecurringCreditCard = 18

    End Enum

End Namespace
