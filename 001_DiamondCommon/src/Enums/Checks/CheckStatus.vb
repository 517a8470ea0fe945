' Gives check lifecycle states as codes 1 to 14. They are declared alphabetically apart from the
' last two, so each value must be read from its member rather than from its position.
Imports System.Runtime.Serialization

Namespace Enums.Checks
    <Serializable()>
    <DataContractAttribute(Name:="CheckStatus")>
    <Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    <Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    <Xml.Serialization.SoapTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/checks")>
    Public Enum CheckStatus
        ''' <summary>
        ''' UpdateCheckStatus uses the same numbers for Pending 2, Assigned 3, Ready 4, Printed 5,
        ''' Void as Voided 6, Exported 7 and Posted 8, so the two enums align on those states.
        ''' </summary>
        <EnumMember(Value:="3")> Assigned = 3
        <EnumMember(Value:="12")> Cleared = 12 ' Bank Reconciliation
        <EnumMember(Value:="7")> Exported = 7
        <EnumMember(Value:="11")> Imported = 11
        <EnumMember(Value:="2")> Pending = 2
        <EnumMember(Value:="9")> PendingExport = 9
        <EnumMember(Value:="10")> PendingImport = 10
        <EnumMember(Value:="8")> Posted = 8
        <EnumMember(Value:="5")> Printed = 5
        <EnumMember(Value:="4")> Ready = 4
        <EnumMember(Value:="1")> Reserved = 1
        <EnumMember(Value:="6")> Void = 6
        <EnumMember(Value:="13")> Unclaimed = 13
        <EnumMember(Value:="14")> Escheat = 14
    End Enum
End Namespace
