' Kinds of workflow a user can run, covering quoting, application, policy transactions, payments,
' claims, reinstatement, audit, administration and revised renewal offers. Every member has an
' explicit value that its EnumMember string repeats, and NA at 0 is the default.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Namespace Enums.Web
    <Serializable()> _
   <DataContract(Name:="WorkflowTypes")> _
    Public Enum WorkflowTypes
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> Quote = 1
        <EnumMember(Value:="2")> Application = 2
        <EnumMember(Value:="3")> Policy_Inquiry = 3
        <EnumMember(Value:="4")> Payment = 4
        <EnumMember(Value:="5")> PolicyTransaction = 5
        <EnumMember(Value:="6")> Application_Submitted = 6
        <EnumMember(Value:="7")> EndorsementApplication = 7
        ''' <summary>
        ''' No member uses 8: the values jump from EndorsementApplication at 7 to FinalizeQuote at
        ''' 9.
        ''' </summary>
        <EnumMember(Value:="9")> FinalizeQuote = 9
        <EnumMember(Value:="10")> ClaimSubmission = 10
        <EnumMember(Value:="11")> NewClaim = 11
        <EnumMember(Value:="12")> LoadPendingClaim = 12
        <EnumMember(Value:="13")> ClaimsInquiry = 13
        <EnumMember(Value:="14")> InsuredSubmission = 14
        <EnumMember(Value:="15")> ClaimConfirmation = 15
        <EnumMember(Value:="16")> ClaimsInsuredSubmission = 16
        <EnumMember(Value:="17")> BatchPayments = 17
        <EnumMember(Value:="18")> Cancellation = 18
        <EnumMember(Value:="19")> PendingReinstatement = 19
        <EnumMember(Value:="20")> IssuedReinstatement = 20
        <EnumMember(Value:="21")> ClaimBifurcationConfirmation = 21
        <EnumMember(Value:="22")> Pending = 22
        <EnumMember(Value:="23")> ClaimDetail = 23
        <EnumMember(Value:="24")> EndorsementFinalize = 24
        <EnumMember(Value:="25")> PendingAudit = 25
        <EnumMember(Value:="26")> ClaimPersonnelOutOfOffice = 26
        <EnumMember(Value:="27")> MyClaimsList = 27
        <EnumMember(Value:="28")> Administration = 28
        ''' <summary>
        ''' From here to the end, members carry a Description attribute with a readable label; the
        ''' members above have none.
        ''' </summary>
        <EnumMember(Value:="29")> <Description("Revised Renewal Offer")> PendingRenewalUnderwriting = 29
        <EnumMember(Value:="30")> <Description("Issue Revised Renewal Offer")> IssueRevisedRenewalOffer = 30
        <EnumMember(Value:="31")> <Description("Accept Revise Renewal Offer Direct Bill")> AcceptReviseRenewalOfferDirectBill = 31
        ''' <summary>
        ''' The highest value is 32, and the values run without gaps from 9 up to here.
        ''' </summary>
        <EnumMember(Value:="32")> <Description("Accept Revise Renewal Offer Agency Bill")> AcceptReviseRenewalOfferAgencyBill = 32
    End Enum
End Namespace
