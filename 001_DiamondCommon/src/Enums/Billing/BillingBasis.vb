' Lists billing bases 1 to 3; with no zero member, an unset BillingBasis field holds 0, which
' matches no name.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    <Serializable()> _
    <DataContract(Name:="BillingBasis")> _
    Public Enum BillingBasis

        <EnumMember(Value:="1")> _
        WPremBill = 1

        <EnumMember(Value:="2")> _
        FTPBill

        <EnumMember(Value:="3")>
        AnnualBill

    End Enum

End Namespace
