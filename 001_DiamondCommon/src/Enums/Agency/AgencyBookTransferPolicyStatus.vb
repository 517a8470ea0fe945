' Tracks a policy through agency book transfer processing: not assigned, queued, in progress, one
' of five error stages, complete, or renewal needing billing account maintenance.
Imports System.Runtime.Serialization

Namespace Enums.Agency
<DataContract(Name:="AgencyBookTransferPolicyStatus")>
<Serializable()>
Public Enum AgencyBookTransferPolicyStatus
    <EnumMember(Value:="0")> NotAssigned
    <EnumMember(Value:="1")> NeedsProcessing
    <EnumMember(Value:="2")> Processing
    ''' <summary>
    ''' Values are implicit, 0 to 9 in declaration order, and match the EnumMember strings, so
    ''' inserting a member mid-list renumbers every later one.
    ''' </summary>
    <EnumMember(Value:="3")> ErrorProcessingUnlink
    <EnumMember(Value:="4")> ErrorProcessingABTCancellation
    <EnumMember(Value:="5")> ErrorProcessingABTRewrite
    <EnumMember(Value:="6")> ErrorProcessingNewAccount
    <EnumMember(Value:="7")> ErrorProcessingLink
    <EnumMember(Value:="8")> ProcessingComplete
    <EnumMember(Value:="9")> ABTRenewalNeedsBillingAccountMaintenance
End Enum
End Namespace
