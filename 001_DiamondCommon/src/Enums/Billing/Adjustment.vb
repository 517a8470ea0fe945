Imports System.Runtime.Serialization

Namespace Enums.Billing

    ''' <summary>
    ''' This is a constant used when cash transactions are entered. Cash transactions are converted into billing activity records, which 
    ''' identify from what cash transaction and of what type the activity is to the application of cash. 
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="Adjustment")> _
    Public Enum Adjustment

        ''' <summary>
        ''' Codes skip 5 and 14 through 19, so Refund and NsfConvertedPayment set their numbers
        ''' explicitly; every other member takes the previous number plus one.
        ''' </summary>
        <EnumMember(Value:="0")> _
        None = 0

        ''' <summary>
        ''' Customer Service enters Transfer Credit adjustments to move unapplied credit balance from the source policy to the destination policy. The cash code ‘Transfer from Other Policy’ is created (type 4) for the source policy automatically and the cash code ‘Credit from Other Policy’ (type 13) is created automatically for the destination policy.
        ''' </summary>
        <EnumMember(Value:="1")>
        TransferCredit

        ''' <summary>
        ''' This adjustment transfers an account's credit balance to written off credit balance income. A billing note is created for the transaction.
        ''' </summary>
        <EnumMember(Value:="2")>
        WaiveCreditBalance

        ''' <summary>
        ''' Implicitly 3; this number matches the EnumMember code only while this member stays right
        ''' after WaiveCreditBalance.
        ''' </summary>
        <EnumMember(Value:="3")>
        VoidRefund

        ''' <summary>
        ''' Customer Service enters a Service Charge adjustment to apply a service charge to a policy.
        ''' </summary>
        <EnumMember(Value:="4")>
        AddServiceCharge

        ''' <summary>
        ''' Customer Service enters a Refund Adjustment to reverse any unapplied account credit balances.This action reverses out credit balances for installment type charges of premium credit, service charge credit, and miscellaneous charge credit
        ''' </summary>
        <EnumMember(Value:="6")>
        Refund = 6

        ''' <summary>
        ''' Customer Service enters NSF Adjustments when a payment is applied to all installment type charges on the transaction date.The payment activity is reversed and a service charge is applied against the insured account
        ''' </summary>
        <EnumMember(Value:="7")>
        Nsf

        ''' <summary>
        ''' Implicitly 8, following Nsf = 7. These numbers are not BillingCashType numbers (Nsf is
        ''' 11 there), so convert by member, not by casting.
        ''' </summary>
        <EnumMember(Value:="8")>
        WaivePremium

        ''' <summary>
        ''' Do not use. Non-cash adjustment(account level only).  Waives current installment type service charges.
        ''' </summary>
        <EnumMember(Value:="9")>
        WaiveServiceCharge

        ''' <summary>
        ''' Customer Service enters a Miscellaneous Charge adjustment to apply a Miscellaneous Charge to a policy.
        ''' </summary>
        <EnumMember(Value:="10")>
        WaiveMiscellaneousCharge

        ''' <summary>
        ''' Implicitly 11; AddNsfFee through WriteOff fill 11 to 13, and the next code in use is 20.
        ''' </summary>
        <EnumMember(Value:="11")>
        AddNsfFee

        ''' <summary>
        ''' Customer Service enters NSF Adjustments when a Customer Service indicates to move payments from the source policy to the destination policy. The cash code ‘Transfer Payment’ is created (type 12) to move payments from the Destination Policy.
        ''' </summary>
        <EnumMember(Value:="12")>
        TransferPayment

        ''' <summary>
        ''' Customer Service enters Write Off adjustments to remove a portion or all of the remaining unpaid charges.
        ''' </summary>
        <EnumMember(Value:="13")>
        WriteOff

        ''' <summary>
        ''' Insert a Convert Payment Adjustment transaction to convert a cash payment of any miscellaneous charges, service charges and applicable NSF charges.
        ''' </summary>
        <EnumMember(Value:="20")>
        NsfConvertedPayment = 20

        ''' <summary>
        ''' Implicitly 21, one past the explicit NsfConvertedPayment = 20.
        ''' </summary>
        <EnumMember(Value:="21")>
        ReversalOfNsfConvertedPayment

        ''' <summary>
        ''' Implicitly 22; BillingCashType.TransferConvertedPayment is 21.
        ''' </summary>
        <EnumMember(Value:="22")>
        TransferConvertedPayment

        ''' <summary>
        ''' Implicitly 23, while BillingCashType.Reversal is 24.
        ''' </summary>
        <EnumMember(Value:="23")>
        Reversal

        ''' <summary>
        ''' Customer Service enters a Miscellaneous Charge adjustment to apply a Miscellaneous Charge to a policy.
        ''' </summary>
        <EnumMember(Value:="24")>
        AddMiscellaneousCharge

        ''' <summary>
        ''' Do not use. Non-cash adjustment(account level only). Adds a positive amount to the cH.ChgAmt field and creates a Schg entry in daBillCash for the amount entered
        ''' </summary>
        <EnumMember(Value:="25")>
        AddCash

        ''' <summary>
        ''' Implicitly 26. New members belong after RefundToInsuredAccount with code 30, since
        ''' inserting one earlier shifts every implicit number below it off its EnumMember code.
        ''' </summary>
        <EnumMember(Value:="26")>
        RemoveCash

        ''' <summary>
        ''' This adjustment transfers dividend balance to insured checking account.A dividend adjustment is not allowed if the destination policy is a term master.
        ''' </summary>
        <EnumMember(Value:="27")>
        DividendAdjustment

        ''' <summary>
        ''' This adjustment is performed internally based off the EFT Refund processing.
        ''' </summary>
        <EnumMember(Value:="28")>
        EFTReturn

        ''' <summary>
        ''' This adjustment transfers dividend balance to insured account.A Transfer to Insured's Account adjustment is not allowed if the destination policy is a term master.
        ''' </summary>
        <EnumMember(Value:="29")>
        RefundToInsuredAccount

    End Enum

End Namespace
