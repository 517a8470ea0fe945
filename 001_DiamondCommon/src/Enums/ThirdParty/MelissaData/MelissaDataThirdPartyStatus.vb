' Records the outcome of a Melissa Data lookup as Completed, Errored or Deleted, numbered 85 to
' 87, with no sent state.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.MelissaData
    <Serializable()>
    <DataContract(Name:="MelissaDataThirdPartyStatus")>
    Public Enum MelissaDataThirdPartyStatus

        <EnumMember(Value:="85")> Completed = 85
        <EnumMember(Value:="86")> Errored = 86
        <EnumMember(Value:="87")> Deleted = 87

    End Enum

End Namespace
