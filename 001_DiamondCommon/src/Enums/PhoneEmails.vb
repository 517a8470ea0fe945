' Separates phone entries from email entries, and each of these from its driver link form.
' Implicit values run 0 to 3, so Phone is the default.
Namespace Enums

    <Serializable()>
    <Runtime.Serialization.DataContract(Name:="PhoneEmails")>
    Public Enum PhoneEmails

        <Runtime.Serialization.EnumMember(Value:="0")> Phone
        <Runtime.Serialization.EnumMember(Value:="1")> DriverPhoneLink
        <Runtime.Serialization.EnumMember(Value:="2")> Email
        <Runtime.Serialization.EnumMember(Value:="3")> DriverEmailLink

    End Enum

End Namespace
