' Whether issuance closes the policy or leaves it open, with 0 meaning not assigned.
Imports System.Runtime.Serialization

Namespace Enums.Agency
<DataContract(Name:="PolicyIssuanceAction")>
<Serializable()>
Public Enum PolicyIssuanceAction
    <EnumMember(Value:="0")> NotAssigned
    <EnumMember(Value:="1")> ClosePolicy
    <EnumMember(Value:="2")> LeavePolicyOpen
End Enum
End Namespace
