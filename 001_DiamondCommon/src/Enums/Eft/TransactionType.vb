' Direction of an EFT transaction, with debit as 1 and credit as 2.
Imports System.Runtime.Serialization

Namespace Enums.Eft
    <Serializable()>
    <DataContract(Name:="TransactionType")>
    Public Enum TransactionType
        <EnumMember(Value:="1")> Debit = 1
        <EnumMember(Value:="2")> Credit = 2
    End Enum
End Namespace
