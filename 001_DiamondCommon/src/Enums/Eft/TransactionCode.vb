' Transaction codes for checking and savings credits and debits. Each member's number is the code
' itself and also its serialized string.
Imports System.Runtime.Serialization

Namespace Enums.Eft
    <Serializable()>
    <DataContract(Name:="TransactionCode")>
    Public Enum TransactionCode
        <EnumMember(Value:="22")> CheckingCredit = 22
        <EnumMember(Value:="27")> CheckingDebit = 27
        <EnumMember(Value:="32")> SavingsCredit = 32
        <EnumMember(Value:="37")> SavingsDebit = 37
    End Enum
End Namespace
