' Selects the period a loss ratio covers, with display text in Description; NA at 0 is the unset
' value. Numbers do not equal year counts: OneYear is 3, ThreeYear is 4 and FiveYear is 5.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.LossRatio

<Serializable>
<DataContract(Name:="LossRatioType")>
Public Enum LossRatioType

    <EnumMember([Value]:="0")>
    <Description("NA")>
    NA = 0

    <EnumMember([Value]:="1")>
    <Description("Inception To Date")>
    InceptionToDate = 1
    <EnumMember([Value]:="2")>
    <Description("Specified Period")>
    SpecifiedPeriod = 2
    <EnumMember([Value]:="3")>
    <Description("1 Year")>
    OneYear = 3
    <EnumMember([Value]:="4")>
    <Description("3 Year")>
    ThreeYear = 4
    <EnumMember([Value]:="5")>
    <Description("5 Year")>
    FiveYear = 5

End Enum
End Namespace
