' How often a policy is audited, from annually to monthly, valued 1 to 4, with 0 for not
' applicable.
Imports System.Runtime.Serialization

Namespace Enums.Audit
<DataContract(Name:="AuditFrequencyType")>
<Serializable()>
Public Enum AuditFrequencyType
    <EnumMember(Value:="0")> NA
    <EnumMember(Value:="1")> Annually
    <EnumMember(Value:="2")> SemiAnnually
    <EnumMember(Value:="3")> Quarterly
    <EnumMember(Value:="4")> Monthly
End Enum
End Namespace
