' Gives card payment vendors as Integer codes, with None at 0 and no member at 2, so vendor codes
' run 1 and then 3 through 12. ChaseSpectrum alone carries a Description giving the spaced form of
' its name; the other members have only their identifier as text.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Billing
    <Serializable()>
    <DataContractAttribute(Name:="CreditCardVendor")>
    Public Enum CreditCardVendor As Integer
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> AuthorizeNet = 1
        <EnumMember(Value:="3")> ProcessOne = 3
        <EnumMember(Value:="4")> ChasePaymentech = 4
        <EnumMember(Value:="5")> BluePay = 5
        <EnumMember(Value:="6")> Payeezy = 6
        <EnumMember(Value:="7")> <Description("Chase Spectrum")> ChaseSpectrum = 7
        <EnumMember(Value:="8")> PayTrace = 8
        <EnumMember(Value:="9")> Primoris = 9
        <EnumMember(Value:="10")> SEP = 10
        <EnumMember(Value:="11")> Paymentus = 11
        <EnumMember(Value:="12")> Tranzpay = 12
    End Enum
End Namespace
