' Classifies the peril behind a past loss. NA at 0 is the unset value, and peril numbers run from
' 1 to 8 without gaps, so any value above 8 matches no member.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace Enums.LossHistory
<Serializable>
<DataContract(Name:="LossHistoryPerilType")>
Public Enum LossHistoryPerilType

    <EnumMember([Value]:="0")>
    NA = 0

    <EnumMember([Value]:="1")>
    Fire = 1
    <EnumMember([Value]:="2")>
    WaterNonWeather = 2
    <EnumMember([Value]:="3")>
    WaterWeather = 3
    <EnumMember([Value]:="4")>
    Wind = 4
    <EnumMember([Value]:="5")>
    Hail = 5
    <EnumMember([Value]:="6")>
    Theft = 6
    <EnumMember([Value]:="7")>
    AllOtherProp = 7
    <EnumMember([Value]:="8")>
    Liability = 8

End Enum
End Namespace
