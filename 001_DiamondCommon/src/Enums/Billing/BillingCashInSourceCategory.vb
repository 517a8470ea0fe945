' Groups cash sources into six categories; CreditCard is set to 1 and EFT through Other follow as
' 2 to 6, leaving 0 unnamed.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    <Serializable()> _
    <DataContract(Name:="BillingCashInSourceCategory")> _
    Public Enum BillingCashInSourceCategory

        <EnumMember(Value:="1")>
        CreditCard = 1

        <EnumMember(Value:="2")>
        EFT

        <EnumMember(Value:="3")>
        Checks

        <EnumMember(Value:="4")>
        RetailLockbox

        <EnumMember(Value:="5")>
        Recurring

        <EnumMember(Value:="6")>
        Other

    End Enum

End Namespace
