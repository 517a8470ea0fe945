' Gives notice print states as Integer codes declared out of value order; 0 is
' SendNoticeOnNoticeDate and 8 NoActivity, with 3 to 7 unused.
Imports System.Runtime.Serialization

Namespace Enums.Billing
    <Serializable()>
    <System.Runtime.Serialization.DataContractAttribute(Name:="NoticeCode")>
    Public Enum NoticeCode As Integer
        <EnumMember(Value:="2")> HasPrinted = 2
        <EnumMember(Value:="8")> NoActivity = 8
        <EnumMember(Value:="1")> QueuedToPrint = 1
        <EnumMember(Value:="0")> SendNoticeOnNoticeDate = 0
    End Enum
End Namespace
