' Gives card brands as Integer codes; the Description on AmericanExpress holds the spaced text the
' identifier cannot contain, and System.ComponentModel is imported for that attribute.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Billing
    <Serializable()>
    <DataContractAttribute(Name:="CreditCardType")>
    Public Enum CreditCardType As Integer
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> MasterCard = 1
        <EnumMember(Value:="2")> VISA = 2
        <EnumMember(Value:="3")> Discover = 3
        <EnumMember(Value:="4")> <Description("American Express")> AmericanExpress = 4
    End Enum
End Namespace
