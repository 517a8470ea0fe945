' Lists notification reasons with implicit values 0 to 9 matching their EnumMember strings, with
' NA at 0 as the default. Inserting a member mid-list shifts every later integer while the written
' strings stay put.
Imports System.Runtime.Serialization

Namespace Enums.Notifications
    <Serializable()> _
    <DataContractAttribute(Name:="NotificationReason")> _
    Public Enum NotificationReason
        <EnumMember(Value:="0")> NA
        <EnumMember(Value:="1")> PaymentReminder
        <EnumMember(Value:="2")> PaymentReceipt
        <EnumMember(Value:="3")> LegalNotice
        <EnumMember(Value:="4")> CreditCardDeclined
        <EnumMember(Value:="5")> NSF
        <EnumMember(Value:="6")> CreditCardExpired
        <EnumMember(Value:="7")> EFTPaymentDeclined
        <EnumMember(Value:="8")> FormVersion
        <EnumMember(Value:="9")> OptInMessage
    End Enum
End Namespace
