' Implicit values 0 to 2 match the EnumMember strings; NA is 0 and is therefore the default of an
' unset field.
Imports System.Runtime.Serialization

Namespace Enums.Notifications
    <Serializable()> _
    <DataContractAttribute(Name:="NotificationMethod")> _
    Public Enum NotificationMethod
        <EnumMember(Value:="0")> NA
        <EnumMember(Value:="1")> Email
        <EnumMember(Value:="2")> Text
    End Enum
End Namespace
