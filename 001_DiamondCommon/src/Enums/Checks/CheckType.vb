Imports System.Runtime.Serialization

Namespace Enums.Checks
    ''' <summary>
    ''' Numbers 1 to 9 match BankAccountUse except 4, and 10 to 13 have no BankAccountUse
    ''' counterpart. No member is 0, so a default field has no name.
    ''' </summary>
    <Serializable()>
    <DataContractAttribute(Name:="CheckType")>
    <Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    <Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    <Xml.Serialization.SoapTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    Public Enum CheckType
        ''' <summary>
        ''' Defines the kinds of check as fixed integers 1 through 13, and each EnumMember value
        ''' makes data contract serialization write a member as its number in text, such as "5" for
        ''' ClaimManualCheck, instead of its name.
        ''' </summary>
        <EnumMember(Value:="1")> AgencyCommission = 1
        <EnumMember(Value:="2")> Claims = 2
        <EnumMember(Value:="3")> ReturnPremium = 3
        <EnumMember(Value:="4")> SuspenseAccount = 4
        <EnumMember(Value:="5")> ClaimManualCheck = 5
        <EnumMember(Value:="6")> ReturnPremiumManualCheck = 6
        <EnumMember(Value:="7")> ManualAgencyCommission = 7
        <EnumMember(Value:="8")> ClaimManualDraft = 8
        <EnumMember(Value:="9")> ClaimDraft = 9
        <EnumMember(Value:="10")> Municipal = 10
        <EnumMember(Value:="11")> EFTAgencyCommissions = 11
        <EnumMember(Value:="12")> EFTClaims = 12
        ''' <summary>
        ''' Each number is both the stored integer and the serialized text, so renumbering or
        ''' reusing a value would make data already written read back as a different check type.
        ''' </summary>
        <EnumMember(Value:="13")> ClaimExpenseCheck = 13
    End Enum
End Namespace
