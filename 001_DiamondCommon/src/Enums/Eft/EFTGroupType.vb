' Kinds of EFT group, each with display text in a Description attribute. The data-contract strings
' repeat the explicit numbers, so the values 1 to 5 travel as those digits.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.Eft
    <Serializable()>
    <DataContract(Name:="EFTGroupType")>
    Public Enum EFTGroupType
        <EnumMember(Value:="1")> <Description("Policy Payments")> PolicyPayments = 1
        <EnumMember(Value:="2")> <Description("Agency Commissions")> AgencyCommissions = 2
        <EnumMember(Value:="3")> <Description("Claim Payments")> ClaimPayments = 3
        <EnumMember(Value:="4")> <Description("Policy Payments - Insured")> PolicyPaymentsInsured = 4
        <EnumMember(Value:="5")> <Description("Policy Payments - Agency")> PolicyPaymentsAgency = 5
    End Enum
End Namespace
