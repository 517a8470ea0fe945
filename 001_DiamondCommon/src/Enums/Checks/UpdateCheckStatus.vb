' Gives results of a check status update, declared alphabetically. Codes 2 to 8 line up with
' CheckStatus, with Voided matching Void at 6, and Unknown at 0 is the default of an unset field.
Imports System.Runtime.Serialization

Namespace Enums.Checks
    <Serializable()>
    <DataContractAttribute(Name:="UpdateCheckStatus")>
    <Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    <Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    <Xml.Serialization.SoapTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    Public Enum UpdateCheckStatus
        <EnumMember(Value:="3")> Assigned = 3
        <EnumMember(Value:="7")> Exported = 7
        <EnumMember(Value:="2")> Pending = 2
        <EnumMember(Value:="8")> Posted = 8
        <EnumMember(Value:="5")> Printed = 5
        <EnumMember(Value:="4")> Ready = 4
        ''' <summary>
        ''' Success takes 1, the same number CheckStatus gives Reserved, so a raw 1 means different
        ''' things in the two enums.
        ''' </summary>
        <EnumMember(Value:="1")> Success = 1
        <EnumMember(Value:="0")> Unknown = 0
        <EnumMember(Value:="6")> [Voided] = 6
    End Enum
End Namespace
