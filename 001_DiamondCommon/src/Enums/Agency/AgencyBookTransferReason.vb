' Reason for an agency book transfer, split or merger, with 0 meaning not assigned.
Imports System.Runtime.Serialization

Namespace Enums.Agency
<DataContract(Name:="AgencyBookTransferReason")>
<Serializable()>
Public Enum AgencyBookTransferReason
    <EnumMember(Value:="0")> NotAssigned
    <EnumMember(Value:="1")> Split
    <EnumMember(Value:="2")> Merger
End Enum
End Namespace
