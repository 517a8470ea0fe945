' Gives filters for a reconciliation search, numbered 1 to 3 for all, uncleared and cleared, with
' no member at 0, so a field left unset matches none of them.
Imports System.Runtime.Serialization

Namespace Enums.Checks
    <Serializable()>
    <DataContractAttribute(Name:="ReconciliationSearchType")>
    <Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    <Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    <Xml.Serialization.SoapTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    Public Enum ReconciliationSearchType
        <EnumMember(Value:="1")> All = 1
        <EnumMember(Value:="2")> Uncleared = 2
        <EnumMember(Value:="3")> Cleared = 3
    End Enum
End Namespace
