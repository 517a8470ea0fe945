' Names reinsurance parameters, each suffixed with the reinsurance kind it belongs to. Only the
' first member is numbered and the rest follow by one, so Aggregate_StopLoss is 7, as its
' EnumMember string says.
Imports System.Runtime.Serialization

Namespace Enums
    <Serializable()>
    <DataContract(Name:="ReinsuranceParameterType")>
    Public Enum ReinsuranceParameterType
        <EnumMember(Value:="1")>
        Limit_QuotaShare = 1
        <EnumMember(Value:="2")>
        Attachment_QuotaShare
        <EnumMember(Value:="3")>
        Percent_QuotaShare
        <EnumMember(Value:="4")>
        Limit_ExcessOfLoss
        <EnumMember(Value:="5")>
        Attachment_ExcessOfLoss
        <EnumMember(Value:="6")>
        MinLimit_ExcessOfLoss
        <EnumMember(Value:="7")>
        Aggregate_StopLoss
    End Enum
End Namespace
