' Notification categories for printing. NA is 0, so an unset field reads as NA rather than as an
' undefined value.
Namespace Enums.Printing

    <Serializable()> <Runtime.Serialization.DataContract(Name:="NotificationCategory")>
    Public Enum NotificationCategory

        <Runtime.Serialization.EnumMember(Value:="0")>
        NA = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        FNOL = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        LatePaymentNotice = 2

    End Enum

End Namespace
