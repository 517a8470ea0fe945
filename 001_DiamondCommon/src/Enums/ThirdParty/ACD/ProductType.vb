' Product kinds for an outside integration, exposed as contract ACDProductType so it stays
' distinct from other ProductType enums.
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.ACD
<DataContract(Name:="ACDProductType")>
<Serializable()>
Public Enum ProductType
    <EnumMember(Value:="47")> ACDAutoLinkAppraisalAssignment = 47
    <EnumMember(Value:="48")> ACDAutoLinkAppraisalAttachment = 48
    <EnumMember(Value:="49")> ACDAutoLinkAppraiserData = 49
    <EnumMember(Value:="50")> ACDAutoLinkAppraisalEstimate = 50
End Enum
End Namespace
