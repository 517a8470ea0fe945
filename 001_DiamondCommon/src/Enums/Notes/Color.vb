' Three explicit values are declared out of numeric order, which is harmless because each value is
' fixed. ColorDefault is 0, so it is what an unassigned Color holds.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Notes

    <Serializable()> _
    <XmlType([Namespace]:="http://www.ralrolor.com/common/enums/notes"), _
    XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/notes"), _
    SoapType([Namespace]:="http://www.ralrolor.com/common/enums/notes")> _
    <DataContractAttribute(Name:="Color")> _
    Public Enum Color
        <EnumMember(Value:="1")> CurrentVer = 1
        <EnumMember(Value:="0")> ColorDefault = 0
        <EnumMember(Value:="2")> DifferentVer = 2
    End Enum

End Namespace
