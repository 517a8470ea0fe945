' Bank account kinds for electronic funds transfer, with -1 meaning none and no member at zero.
Imports System.Runtime.Serialization

Namespace Enums.Eft
    <Serializable()>
    <DataContract(Name:="BankAccountType")>
    Public Enum BankAccountType
        <EnumMember(Value:="-1")> None = -1
        <EnumMember(Value:="1")> Checking = 1
        <EnumMember(Value:="2")> Savings = 2
    End Enum
End Namespace
