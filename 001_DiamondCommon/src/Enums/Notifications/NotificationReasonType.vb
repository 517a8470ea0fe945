' Implicit values 0 to 2 match the EnumMember strings; NA, at 0, is the default value.
Imports System.Runtime.Serialization

Namespace Enums.Notifications
    <Serializable()> _
    <DataContractAttribute(Name:="NotificationReasonType")> _
    Public Enum NotificationReasonType
        <EnumMember(Value:="0")> NA
        <EnumMember(Value:="1")> Mandatory
        <EnumMember(Value:="2")> Optionally
    End Enum
End Namespace
