' Names the status a policy record can be in, from active and future terms through quotes, audits
' and out-of-sequence work. No member is given a number, so each one takes its position in
' declaration order starting at 0. The EnumMember string that DataContract writes has to match
' that position.
Imports System.Runtime.Serialization

Namespace Enums

    <Serializable()>
    <DataContract(Name:="PolicyStatusCode")>
    Public Enum PolicyStatusCode
        <EnumMember(Value:="0")> NotAssigned
        <EnumMember(Value:="1")> Active
        <EnumMember(Value:="2")> Future
        <EnumMember(Value:="3")> History
        <EnumMember(Value:="4")> Pending
        <EnumMember(Value:="5")> Renewal_Offer
        <EnumMember(Value:="6")> Written_Off
        <EnumMember(Value:="7")> Initial
        <EnumMember(Value:="8")> Pending_Oos
        <EnumMember(Value:="9")> Reapplied
        <EnumMember(Value:="10")> Void_Oos_Cancel
        <EnumMember(Value:="11")> Offset_Oos_Cancel
        ''' <summary>
        ''' Quote is 12 only because twelve members come before it. Adding or moving a member above
        ''' here would shift this and every later number away from its EnumMember string.
        ''' </summary>
        <EnumMember(Value:="12")> Quote
        <EnumMember(Value:="13")> ArchivedQuote
        <EnumMember(Value:="14")> RenewalUnderwriting
        <EnumMember(Value:="15")> PendingAudit
        <EnumMember(Value:="16")> ProcessedAudit
        <EnumMember(Value:="17")> RevisedAudit
        <EnumMember(Value:="18")> ReversedAudit
        <EnumMember(Value:="19")> RatingAudit
        <EnumMember(Value:="20")> Expired
        <EnumMember(Value:="21")> StartingAudit
        <EnumMember(Value:="22")> Page2PageArchived
        <EnumMember(Value:="23")> IssuedOutOfSequence
        <EnumMember(Value:="24")> IssuedPostCancelActivity
        <EnumMember(Value:="25")> PostRenewActivity
        <EnumMember(Value:="26")> AuditedIssueRateMachine
        <EnumMember(Value:="27")> RLIUnderWriteUpDown
    End Enum

End Namespace
