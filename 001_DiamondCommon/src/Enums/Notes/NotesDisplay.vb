' Two enums with implicit values from 0 that match their EnumMember strings: DisplayMode has two
' members and DisplayLevel has four.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Notes

    <Serializable()> _
    <XmlType([Namespace]:="http://www.ralrolor.com/common/enums/notes"), _
    XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/notes"), _
    SoapType([Namespace]:="http://www.ralrolor.com/common/enums/notes")> _
    <DataContractAttribute(Name:="DisplayMode")> _
    Public Enum DisplayMode
        <EnumMember(Value:="0")> Add
        <EnumMember(Value:="1")> Edit

    End Enum

    ''' <summary>
    ''' Only is 0, so an unassigned DisplayLevel is Only, and All is 3, the last member.
    ''' </summary>
    <Serializable()> _
    <DataContractAttribute(Name:="DisplayLevel")> _
    Public Enum DisplayLevel
        <EnumMember(Value:="0")> Only
        <EnumMember(Value:="1")> Up
        <EnumMember(Value:="2")> Down
        <EnumMember(Value:="3")> All
    End Enum

End Namespace
