' Tracks the status of an ISO third-party request using the numbers 18 to 21, 41 and 84, which are
' not consecutive. Data contract serialization writes each one as matching text.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.ISO

    <Serializable()>
    <DataContract(Name:="ISOThirdPartyStatus")>
    Public Enum ISOThirdPartyStatus

        <EnumMember(Value:="18")> Sent = 18
        <EnumMember(Value:="19")> Completed = 19
        <EnumMember(Value:="20")> ErrorReceived = 20
        <EnumMember(Value:="21")> CopiedForward = 21
        <EnumMember(Value:="41")> Deleted = 41
        <EnumMember(Value:="84")> Queued = 84

    End Enum

End Namespace
