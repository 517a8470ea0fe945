' Whether agency commission is based on paid or written premium; 0 means not assigned.
Imports System.Runtime.Serialization

Namespace Enums.Agency
<DataContract(Name:="AgencyCommissionType")>
<Serializable()>
Public Enum AgencyCommissionType
    <EnumMember(Value:="0")> NotAssigned
    <EnumMember(Value:="1")> PaidPremium
    <EnumMember(Value:="2")> WrittenPremium
End Enum
End Namespace
