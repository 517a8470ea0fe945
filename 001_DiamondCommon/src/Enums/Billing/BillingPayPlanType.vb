' Gives pay plan kinds as Integer codes; InstallmentBill is 0, the default of an unset field, and
' no member uses 2.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    <Serializable()>
    <System.Runtime.Serialization.DataContractAttribute(Name:="BillingPayPlanType")>
    Public Enum BillingPayPlanType As Integer
        <EnumMember(Value:="1")>
        EftCreditCard = 1
        <EnumMember(Value:="0")>
        InstallmentBill = 0
        <EnumMember(Value:="3")>
        Payroll = 3
    End Enum

End Namespace
