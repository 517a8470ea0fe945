' Holds the life-cycle state of a claim transaction, from pending approval or issuance to active,
' approved, voided, rejected, discarded or reinstated.
Imports System.Runtime.Serialization

Namespace Enums.Claims
    <Serializable(), DataContract(Name:="ClaimTransactionStatus")>
    Public Enum ClaimTransactionStatus
        <EnumMember(Value:="0")>
        NotAssigned = 0
        <EnumMember(Value:="1")>
        Active = 1
        <EnumMember(Value:="2")>
        PendingApproval = 2
        <EnumMember(Value:="3")>
        PendingIssuance = 3
        <EnumMember(Value:="4")>
        Voided = 4
        <EnumMember(Value:="5")>
        Rejected = 5
        <EnumMember(Value:="6")>
        Discarded = 6
        <EnumMember(Value:="7")>
        Reinstated = 7
        <EnumMember(Value:="8")>
        Approved = 8
        ''' <summary>
        ''' Unknown (9) and NotSet (10) are values of their own, apart from NotAssigned (0). The
        ''' type's default is NotAssigned, so code that tests for an unset status must check each of
        ''' these it cares about.
        ''' </summary>
        <EnumMember(Value:="9")>
        Unknown = 9
        <EnumMember(Value:="10")>
        NotSet = 10
    End Enum
End Namespace
