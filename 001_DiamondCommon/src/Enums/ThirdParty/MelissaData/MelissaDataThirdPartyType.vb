' Holds the single Melissa Data request kind, MelissaDataPersonatorConsumer, serialized as "107".
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.MelissaData
    <Serializable()>
    <DataContract(Name:="MelissaDataThirdPartyType")>
    Public Enum MelissaDataThirdPartyType

        <EnumMember(Value:="107")> MelissaDataPersonatorConsumer = 107

    End Enum

End Namespace
