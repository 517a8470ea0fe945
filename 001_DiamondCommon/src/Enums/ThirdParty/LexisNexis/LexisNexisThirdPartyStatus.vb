' Tracks LexisNexis request status with the same five states as IRSThirdPartyStatus, numbered 42
' to 46 and serialized as matching text.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.LexisNexis

    <Serializable()>
    <DataContract(Name:="LexisNexisThirdPartyStatus")>
    Public Enum LexisNexisThirdPartyStatus

        <EnumMember(Value:="42")> Sent = 42
        <EnumMember(Value:="43")> Completed = 43
        <EnumMember(Value:="44")> ErrorReceived = 44
        <EnumMember(Value:="45")> CopiedForward = 45
        <EnumMember(Value:="46")> Deleted = 46

    End Enum

End Namespace
