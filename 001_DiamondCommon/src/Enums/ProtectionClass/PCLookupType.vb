' Chooses whether protection class lookup goes by county or by community.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.ProtectionClass

    <Serializable(), DataContract(Name:="PCLookupType")> _
Public Enum PCLookupType
        ''' <summary>
        ''' NA is -1, so a field left at zero reads as ByCounty, not NA.
        ''' </summary>
        <EnumMember(Value:="-1")> NA = -1
        <EnumMember(Value:="0")> ByCounty = 0
        <EnumMember(Value:="1")> ByCommunity = 1
    End Enum

End Namespace
