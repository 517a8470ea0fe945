' Identifies LexisNexis request kinds: LexisID at 46 and four Bridger Insight checks at 156 to
' 159.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.LexisNexis

    <Serializable()>
    <DataContract(Name:="LexisNexisThirdPartyType")>
    Public Enum LexisNexisThirdPartyType
        <EnumMember(Value:="46")> LexisID = 46
        ''' <summary>
        ''' The number 46 also appears as Deleted in LexisNexisThirdPartyStatus, so the number alone
        ''' does not identify the enum.
        ''' </summary>
        <EnumMember(Value:="156")> BridgerInsightClaimPayee = 156
        <EnumMember(Value:="157")> BridgerInsightClaimTransaction = 157
        <EnumMember(Value:="158")> BridgerInsightPolicyIssuance = 158
        <EnumMember(Value:="159")> BridgerInsightEOP = 159
    End Enum

End Namespace
