' Implicit values 0 to 3 match the EnumMember strings, with NA at 0 as the default of an unset
' field.
Imports System.Runtime.Serialization

Namespace Enums.Notifications
    <Serializable()> _
    <DataContractAttribute(Name:="NotificationRecipient")> _
    Public Enum NotificationRecipient
        <EnumMember(Value:="0")> NA
        <EnumMember(Value:="1")> Policy
        <EnumMember(Value:="2")> Agency
        <EnumMember(Value:="3")> Claims
    End Enum
End Namespace
