' Types of future cash entries are numbered 0 to 3 by position alone, so NA is the value of an
' unset field.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    <Serializable()> _
    <DataContract(Name:="BillingFutureCashType")> _
    Public Enum BillingFutureCashType

        <EnumMember(Value:="0")>
        NA

        <EnumMember(Value:="1")>
        RenewalOffer

        <EnumMember(Value:="2")>
        Dividend

        <EnumMember(Value:="3")>
        FutureScheduledPayment

    End Enum

End Namespace
