' Note levels have explicit values and are declared alphabetically rather than numerically, each
' with a Description for display text. Values run from 0 to 6 and then jump to 99 for NoteID.
' Agency is 0, so an unset Level reads as Agency.
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Enums.Notes

    <Serializable()> _
    <XmlType([Namespace]:="http://www.ralrolor.com/common/enums/notes"), _
    XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/notes"), _
    SoapType([Namespace]:="http://www.ralrolor.com/common/enums/notes")> _
    <DataContractAttribute(Name:="Level")> _
    Public Enum Level
        <EnumMember(Value:="0")> <Description("Agency")> Agency = 0
        <EnumMember(Value:="3")> <Description("Claim")> Claim = 3
        <EnumMember(Value:="4")> <Description("Claimant")> Claimant = 4
        <EnumMember(Value:="6")> <Description("Claim Transaction")> ClaimTran = 6
        <EnumMember(Value:="1")> <Description("Client")> Client = 1
        ''' <summary>
        ''' The Description spells out the full label that the short member name Loc leaves
        ''' implicit.
        ''' </summary>
        <EnumMember(Value:="5")> <Description("Line Of Coverage")> Loc = 5
        <EnumMember(Value:="99")> <Description("NoteId")> NoteID = 99
        <EnumMember(Value:="2")> <Description("Policy")> Policy = 2

    End Enum

End Namespace
