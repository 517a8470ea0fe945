' Names reinsurance kinds, numbered 1 to 3 from the explicit start at QuotaShare, so 0 is not a
' named value.
Imports System.Runtime.Serialization

Namespace Enums
    <Serializable()>
    <DataContract(Name:="ReinsuranceType")>
    Public Enum ReinsuranceType
        <EnumMember(Value:="1")>
        QuotaShare = 1
        <EnumMember(Value:="2")>
        ExcessOfLoss
        <EnumMember(Value:="3")>
        StopLoss
    End Enum
End Namespace
