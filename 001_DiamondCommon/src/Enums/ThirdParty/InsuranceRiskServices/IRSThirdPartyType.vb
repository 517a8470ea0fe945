' Names the four LC360 carrier inspection exchanges, numbered 66 to 69. These numbers overlap
' IRSThirdPartyStatus, so a stored number alone does not say which enum it belongs to.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.InsuranceRiskServices

    <Serializable()>
    <DataContract(Name:="IRSThirdPartyType")>
    Public Enum IRSThirdPartyType

        <EnumMember(Value:="66")> LC360CarrierImportInspections = 66
        <EnumMember(Value:="67")> LC360CarrierCompletedInspections = 67
        <EnumMember(Value:="68")> LC360CarrierCompletedInspectionPDF = 68
        <EnumMember(Value:="69")> LC360CarrierMarkCompletedInspectionsExortedRequest = 69

    End Enum

End Namespace
