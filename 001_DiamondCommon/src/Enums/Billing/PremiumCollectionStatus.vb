' Gives collection progress for a premium balance: 0 none, and 1 to 3 for notice generated,
' written off and referred to collections.
Imports System.Runtime.Serialization

Namespace Enums.Billing
    <Serializable()>
    <DataContractAttribute(Name:="PremiumCollectionStatus")>
    Public Enum PremiumCollectionStatus As Integer
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> CollectionNoticeGenerated = 1
        <EnumMember(Value:="2")> BalanceWrittenOff = 2
        <EnumMember(Value:="3")> ReferredToCollections = 3
    End Enum
End Namespace
