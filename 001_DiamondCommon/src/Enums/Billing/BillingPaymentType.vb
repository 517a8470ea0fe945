' Gives payment kinds as Integer codes, sent through the data contract as the number strings; None
' at 0 is what a field holds before any value is assigned.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    <Serializable()>
    <System.Runtime.Serialization.DataContractAttribute(Name:="BillingPaymentType")>
    Public Enum BillingPaymentType As Integer
        <EnumMember(Value:="0")>
        None = 0
        <EnumMember(Value:="3")>
        CalculatedDueDate = 3
        <EnumMember(Value:="2")>
        CreditCard = 2
        <EnumMember(Value:="1")>
        Eft = 1
        <EnumMember(Value:="4")>
        SpecificDueDate = 4
    End Enum

End Namespace
