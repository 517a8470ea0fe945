' Lists control kinds with explicit values from 1 to 12 that match their EnumMember strings. No
' member has 0 or 5, so either integer converts to this enum without naming a member.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Modifiers
    <Serializable()> _
    <XmlType([Namespace]:="http://www.ralrolor.com/common/enums/modifiers"), _
    XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/modifiers"), _
    SoapType([Namespace]:="http://www.ralrolor.com/common/enums/modifiers")> _
    <DataContractAttribute(Name:="ObjectType")> _
    Public Enum ObjectType
        <EnumMember(Value:="1")> TEXTBOX = 1
        <EnumMember(Value:="2")> CHECKBOX = 2
        <EnumMember(Value:="3")> DROPDOWN = 3
        <EnumMember(Value:="4")> MEMO = 4
        ''' <summary>
        ''' DATE is a reserved word in Visual Basic, so it has to be bracketed where it is declared.
        ''' </summary>
        <EnumMember(Value:="6")> [DATE] = 6
        <EnumMember(Value:="7")> CAPTION = 7
        <EnumMember(Value:="8")> RADIOBUTTON = 8
        <EnumMember(Value:="9")> NUMERICTEXTBOX = 9
        <EnumMember(Value:="10")> NUMERICDECIMALTEXTBOX = 10
        <EnumMember(Value:="11")> DROPDOWNWITHOTHERTEXTBOX = 11
        <EnumMember(Value:="12")> Hyperlink = 12
    End Enum
End Namespace
