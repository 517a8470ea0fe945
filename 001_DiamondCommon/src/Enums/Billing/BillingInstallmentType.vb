' Installment frequencies run Normal 0, Monthly 1, Bimonthly 2, Weekly 3 regardless of their
' alphabetical declaration order, which makes Normal the default.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    ''' <summary>
    ''' Specifies a billing installment type.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="BillingInstallmentType")> _
    Public Enum BillingInstallmentType

        <EnumMember(Value:="2")>
        Bimonthly = 2

        <EnumMember(Value:="1")>
        Monthly = 1

        <EnumMember(Value:="0")>
        Normal = 0

        <EnumMember(Value:="3")>
        Weekly = 3

    End Enum

End Namespace
