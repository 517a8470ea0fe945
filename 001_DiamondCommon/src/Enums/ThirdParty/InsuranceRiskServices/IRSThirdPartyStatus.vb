' Tracks Insurance Risk Services request status with the five states also found in the LexisNexis
' and ISO status enums, but numbered 62 to 66.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.InsuranceRiskServices

    <Serializable()>
    <DataContract(Name:="IRSThirdPartyStatus")>
    Public Enum IRSThirdPartyStatus

        <EnumMember(Value:="62")> Sent = 62
        <EnumMember(Value:="63")> Completed = 63
        <EnumMember(Value:="64")> ErrorReceived = 64
        <EnumMember(Value:="65")> CopiedForward = 65
        <EnumMember(Value:="66")> Deleted = 66

    End Enum

End Namespace
