' Gives payee choices for a check, declared out of value order with no member at 0. The codes
' match CheckAutoRefundPayeeType from 1 to 6: PolicyHolder1 1, Agency 2, AI 3, Other 4,
' PolicyHolder2 5, BillTo 6.
Imports System.Runtime.Serialization

Namespace Enums.Checks
    <Serializable()>
    <DataContractAttribute(Name:="CheckPayeeLookup")>
    <Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    <Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    <Xml.Serialization.SoapTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    Public Enum CheckPayeeLookup
        <EnumMember(Value:="2")> Agency = 2
        <EnumMember(Value:="3")> AI = 3
        <EnumMember(Value:="1")> PolicyHolder1 = 1
        <EnumMember(Value:="5")> PolicyHolder2 = 5
        <EnumMember(Value:="4")> Other = 4
        <EnumMember(Value:="6")> BillTo = 6  '57806
    End Enum
End Namespace
