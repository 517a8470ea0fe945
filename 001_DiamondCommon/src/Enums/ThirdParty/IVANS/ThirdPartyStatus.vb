' Gives IVANS third-party requests two outcomes, Completed 107 and Errored 108, with no sent or
' deleted state.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.IVANS

    <Serializable()>
    <DataContract(Name:="ThirdPartyStatus")>
    Public Enum ThirdPartyStatus

        <EnumMember(Value:="107")> Completed = 107
        <EnumMember(Value:="108")> Errored = 108

    End Enum

End Namespace
