' Lists commercial coverage codes for the coverage verifier. Each member pairs a number with a
' four-letter code held in its Description attribute. The EnumMember values repeat the numbers as
' text, so data contract serialization writes "71" for BlanketPersonalProperty. The numbers 71 to
' 79 do not overlap the 38 to 70 range of CoverageVerifierCoverageCodeHO.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.ISO

    <Serializable()>
    <DataContract(Name:="CoverageVerifierCoverageCodeComm")>
    Public Enum CoverageVerifierCoverageCodeComm

        <Description("BKPP")>
        <EnumMember(Value:="71")> BlanketPersonalProperty = 71

        <Description("BLDG")>
        <EnumMember(Value:="72")> Building = 72

        <Description("BSPP")>
        <EnumMember(Value:="73")> BusinessPersonalProperty = 73

        <Description("LBMP")>
        <EnumMember(Value:="74")> LiabilityAndMedicalExpense = 74

        <Description("GEAG")>
        <EnumMember(Value:="75")> GeneralAggregate = 75

        <Description("PRAG")>
        <EnumMember(Value:="76")> ProductsAggregate = 76

        <Description("PEIJ")>
        <EnumMember(Value:="77")> PersonalInjury = 77

        <Description("MDPY")>
        <EnumMember(Value:="78")> MedicalPaymentsPropertyComm = 78

        <Description("FIDA")>
        <EnumMember(Value:="79")> FireDamage = 79

    End Enum

End Namespace
