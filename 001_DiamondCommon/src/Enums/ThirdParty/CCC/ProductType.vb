' Product kinds 13 to 17, exposed as contract CCCProductType so it stays distinct from other
' ProductType enums.
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.CCC
<DataContract(Name:="CCCProductType")>
<Serializable()>
Public Enum ProductType
    <EnumMember(Value:="13")> CCCAppraiserSearch = 13
    <EnumMember(Value:="14")> CCCAppraisalAssignment = 14
    <EnumMember(Value:="15")> CCCBusinessEvent = 15
    <EnumMember(Value:="16")> CCCDocumentsAndImages = 16
    <EnumMember(Value:="17")> CCCStandardEstimate = 17
End Enum
End Namespace
