' Gives uses of a bank account as codes 1 to 9, with no member at 0, so an unset field names none
' of them. The data contract sends the numbers as strings, and the Xml and Soap attributes place
' the type in the XML namespace shared with the other check enums.
Imports System.Runtime.Serialization

Namespace Enums.Checks
    <Serializable()>
    <DataContractAttribute(Name:="BankAccountUse")>
    <Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    <Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    <Xml.Serialization.SoapTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    Public Enum BankAccountUse
        <EnumMember(Value:="1")> AgencyCommission = 1
        <EnumMember(Value:="2")> Claims = 2
        <EnumMember(Value:="5")> ClaimsManual = 5
        <EnumMember(Value:="4")> EFT = 4
        <EnumMember(Value:="3")> ReturnPremium = 3
        <EnumMember(Value:="6")> ReturnPremiumManual = 6
        <EnumMember(Value:="7")> ManualAgencyCommission = 7
        <EnumMember(Value:="8")> ClaimDraftsManual = 8
        <EnumMember(Value:="9")> ClaimDrafts = 9
    End Enum
End Namespace
