' Audit state of a policy from eligibility through completion or waiver, valued 0 to 5, with 0
' meaning unknown.
Imports System.Runtime.Serialization

Namespace Enums.Audit

<DataContract(Name:="PolicyAuditStatus")>
<Serializable()>
Public Enum PolicyAuditStatus
    <EnumMember(Value:="0")> Unknown
    <EnumMember(Value:="1")> EligibleForAudit
    <EnumMember(Value:="2")> NotEligibleForAudit
    <EnumMember(Value:="3")> AuditInProgress
    <EnumMember(Value:="4")> CompletedAudit
    <EnumMember(Value:="5")> AuditWaived
End Enum

End Namespace
