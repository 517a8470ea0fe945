' Gives the level at which premium refund rules apply: 0 not applicable, 1 per policy, 2 per
' billing account. The brackets around BillingAccountLevel escape the identifier without changing
' its name.
Imports System.Runtime.Serialization

Namespace Enums.Checks
    <Serializable()>
    <DataContractAttribute(Name:="CheckRulesPremiumRefundType")>
    <Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    <Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    <Xml.Serialization.SoapTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    Public Enum CheckRulesPremiumRefundType
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> PolicyLevel = 1
        <EnumMember(Value:="2")> [BillingAccountLevel] = 2 '45641
    End Enum
End Namespace
