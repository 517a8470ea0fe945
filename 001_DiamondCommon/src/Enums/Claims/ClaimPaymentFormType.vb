' Lists the forms a claim payment can take: check, draft, EFT, digital payment or expense. The
' data-contract value of each is its number written as text.
Imports System.Runtime.Serialization

Namespace Enums.Claims
    <Serializable(), DataContract(Name:="ClaimPaymentFormType")>
    Public Enum ClaimPaymentFormType
        ''' <summary>
        ''' NA is 0, so a payment whose form was never set reads as NA.
        ''' </summary>
        <EnumMember(Value:="0")>
        [NA] = 0
        <EnumMember(Value:="1")>
        Check = 1
        <EnumMember(Value:="2")>
        Draft = 2
        <EnumMember(Value:="3")>
        [EFT] = 3
        <EnumMember(Value:="4")>
        DigitalPayment = 4
        <EnumMember(Value:="5")>
        Expense = 5
    End Enum
End Namespace
