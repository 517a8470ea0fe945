' Two enums list load steps in declaration order. Their values are implicit and count up from 0.
' Each value is also written out as an EnumMember string for data-contract serialization. If a
' member is inserted mid-list, every later member's integer shifts but its written string does
' not, so the two no longer agree.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Modifiers
    <Serializable()> _
    <XmlType([Namespace]:="http://www.ralrolor.com/common/enums/modifiers"), _
    XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/modifiers"), _
    SoapType([Namespace]:="http://www.ralrolor.com/common/enums/modifiers")> _
    <DataContractAttribute(Name:="CoverageSetupLoadOrder")> _
    Public Enum CoverageSetupLoadOrder
        <EnumMember(Value:="0")> ASL
        <EnumMember(Value:="1")> MP
        <EnumMember(Value:="2")> CoverageCode
        <EnumMember(Value:="3")> CoverageLimit
    End Enum

    ''' <summary>
    ''' This enum uses the same XML and SOAP namespace as CoverageSetupLoadOrder but has its own
    ''' data-contract name.
    ''' </summary>
    <Serializable()> _
    <XmlType([Namespace]:="http://www.ralrolor.com/common/enums/modifiers"), _
    XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/modifiers"), _
    SoapType([Namespace]:="http://www.ralrolor.com/common/enums/modifiers")> _
    <DataContractAttribute(Name:="CoverageSetupLinksLoadOrder")> _
    Public Enum CoverageSetupLinksLoadOrder
        <EnumMember(Value:="0")> Coverage
        <EnumMember(Value:="1")> Limits
    End Enum
End Namespace
