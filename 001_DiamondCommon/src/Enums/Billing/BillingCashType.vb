' Numbers each payment or adjustment transaction type, covering every integer from -1 to 40 once;
' members after NotEntered and None are listed alphabetically, so the explicit values, not
' positions, carry the meaning.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    ''' <summary>
    ''' Identifies the type of transaction that was entered for a payment or adjustment
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="BillingCashType")>
    Public Enum BillingCashType

        <EnumMember(Value:="-1")>
        NotEntered = -1

        <EnumMember(Value:="0")>
        None = 0

        ''' <summary>
        ''' These numbers differ from the Adjustment enum for similarly named entries, for example
        ''' AddCash is 27 here but 25 there and Refund is 10 here but 6 there, so converting between
        ''' the two by integer value maps to the wrong entry.
        ''' </summary>
        <EnumMember(Value:="27")>
        AddCash = 27

        <EnumMember(Value:="22")>
        AgencyBillOffset = 22

        <EnumMember(Value:="23")>
        AgencyBillPayment = 23

        <EnumMember(Value:="32")>
        AutoTransferCredit = 32

        <EnumMember(Value:="34")>
        AutoTransferCreditFromPolicy = 34

        <EnumMember(Value:="19")>
        ConvertedNsf = 19

        ''' <summary>
        ''' Value 13 here and TransferFromOtherPolicy at 4 are the cash code types that the
        ''' Adjustment enum's transfer credit summary names as 13 and 4.
        ''' </summary>
        <EnumMember(Value:="13")>
        CreditFromOtherPolicy = 13

        <EnumMember(Value:="36")>
        DividendAdjustment = 36

        <EnumMember(Value:="37")>
        EFTReturn = 37

        <EnumMember(Value:="38")>
        NegativePayment = 38

        <EnumMember(Value:="11")>
        Nsf = 11

        <EnumMember(Value:="14")>
        OffsetCash = 14

        <EnumMember(Value:="1")>
        Payment = 1

        <EnumMember(Value:="2")>
        PaymentAtSubmission = 2

        <EnumMember(Value:="5")>
        PolicySubmission = 5

        <EnumMember(Value:="15")>
        ReapplyCash = 15

        <EnumMember(Value:="10")>
        Refund = 10

        <EnumMember(Value:="40")>
        RefundToInsuredAccount = 40

        <EnumMember(Value:="28")>
        RemoveCash = 28

        <EnumMember(Value:="24")>
        Reversal = 24

        ''' <summary>
        ''' Reversal entries carry their own numbers rather than a fixed offset from the entry they
        ''' reverse: AutoTransferCredit is 32 and its reversal 33, while Payment is 1 and
        ''' ReversalPayment 8.
        ''' </summary>
        <EnumMember(Value:="33")>
        ReversalAutoTransferCredit = 33

        <EnumMember(Value:="35")>
        ReversalAutoTransferCreditFromPolicy = 35

        <EnumMember(Value:="20")>
        ReversalConvertedPayment = 20

        <EnumMember(Value:="9")>
        ReversalCreditFromOtherPolicy = 9

        <EnumMember(Value:="39")>
        ReversalEFTReturn = 39

        <EnumMember(Value:="17")>
        ReversalNsf = 17

        <EnumMember(Value:="8")>
        ReversalPayment = 8

        <EnumMember(Value:="18")>
        ReversalRefund = 18

        <EnumMember(Value:="16")>
        ReversalTransferCredit = 16

        <EnumMember(Value:="26")>
        ReversalTransferFromPolicy = 26

        <EnumMember(Value:="31")>
        ReversalTransferFromSuspenseAccount = 31

        <EnumMember(Value:="25")>
        ReversalTransferPayment = 25

        <EnumMember(Value:="29")>
        ReversalWaiveCreditBalance = 29

        <EnumMember(Value:="21")>
        TransferConvertedPayment = 21

        <EnumMember(Value:="7")>
        TransferCredit = 7

        <EnumMember(Value:="4")>
        TransferFromOtherPolicy = 4

        <EnumMember(Value:="30")>
        TransferFromSuspenseAccount = 30

        <EnumMember(Value:="12")>
        TransferPayment = 12

        <EnumMember(Value:="3")>
        VoidRefundCheck = 3

        ''' <summary>
        ''' WaiveCreditBal at 6 pairs by name with ReversalWaiveCreditBalance at 29.
        ''' </summary>
        <EnumMember(Value:="6")>
        WaiveCreditBal = 6

    End Enum

End Namespace
