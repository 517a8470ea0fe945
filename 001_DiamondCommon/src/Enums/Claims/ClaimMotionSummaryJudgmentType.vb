' Follows a summary judgment motion from Draft (1) through a pending hearing date (2) to Granted
' (3) or Denied (4), with 0 as N/A.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims

    <DataContract(Name:="ClaimMotionSummaryJudgmentType")>
    <Serializable()>
    Public Enum ClaimMotionSummaryJudgmentType
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> Draft = 1
        <EnumMember(Value:="2")> PendingHearingDate = 2
        <EnumMember(Value:="3")> Granted = 3
        <EnumMember(Value:="4")> Denied = 4
    End Enum
End Namespace
