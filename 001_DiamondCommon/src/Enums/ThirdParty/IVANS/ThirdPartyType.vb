' Distinguishes the ClaimsDownload and ManualClaimsDownload IVANS requests by the numbers 191 and
' 192, serialized as matching text.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.IVANS

    <Serializable()>
    <DataContract(Name:="ThirdPartyType")>
    Public Enum ThirdPartyType

        <EnumMember(Value:="191")> ClaimsDownload = 191
        <EnumMember(Value:="192")> ManualClaimsDownload = 192

    End Enum

End Namespace
