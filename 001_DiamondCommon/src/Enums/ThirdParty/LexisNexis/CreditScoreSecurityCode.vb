' Lists credit score security conditions: NA at 0 and nine alerts or flags numbered 1 to 9, each
' serialized as matching text.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.LexisNexis

    <Serializable()>
    <DataContract(Name:="CreditScoreSecurityCode")>
    Public Enum CreditScoreSecurityCode
        ''' <summary>
        ''' NA is 0, so a field that was never assigned reads as NA rather than as any condition.
        ''' </summary>
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> SecurityFreeze = 1
        <EnumMember(Value:="2")> FraudVictim = 2
        <EnumMember(Value:="3")> SecurityAlert = 3
        <EnumMember(Value:="4")> IdentityTheftVictim = 4
        <EnumMember(Value:="5")> ExtendedFraudAlert = 5
        <EnumMember(Value:="6")> ActiveDutyAlert = 6
        <EnumMember(Value:="7")> AddressDiscrepancyOnFile = 7
        <EnumMember(Value:="8")> NaturalDisaster = 8
        <EnumMember(Value:="9")> ForeclosureActivity = 9
    End Enum

End Namespace
