' Kinds of tab link, such as detail-tree, quick, client and confirmation links, numbered 0 to 5
' with matching EnumMember strings.
Imports System.Runtime.Serialization

Namespace Enums.Web
    <Serializable()> _
    <DataContract(Name:="WebTabLinkType")> _
    Public Enum WebTabLinkType
        <EnumMember(Value:="0")> DetailTreeLink = 0
        <EnumMember(Value:="1")> QuickLink = 1
        <EnumMember(Value:="2")> AdditionalQuickLink = 2
        <EnumMember(Value:="3")> ClientLink = 3
        <EnumMember(Value:="4")> ClientChildLink = 4
        <EnumMember(Value:="5")> Confirmation = 5
    End Enum
End Namespace
