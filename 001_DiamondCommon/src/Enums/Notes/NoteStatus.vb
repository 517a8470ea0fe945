' Holds two note enums: Status has explicit values, and NotesRequirementType has implicit values 0
' to 4 that match its EnumMember strings.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Notes

    <Serializable()> _
    <XmlType([Namespace]:="http://www.ralrolor.com/common/enums/notes"), _
    XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/notes"), _
    SoapType([Namespace]:="http://www.ralrolor.com/common/enums/notes")> _
    <DataContractAttribute(Name:="Status")> _
    Public Enum Status
        ''' <summary>
        ''' Urgent is 0, so a Status that is never assigned reads as Urgent rather than
        ''' CheckOnRenewal.
        ''' </summary>
        <EnumMember(Value:="1")> CheckOnRenewal = 1
        <EnumMember(Value:="0")> Urgent = 0
    End Enum

    ''' <summary>
    ''' Unlike Status above, this enum has no XML or SOAP namespace attributes.
    ''' </summary>
    <Serializable()> _
    <DataContractAttribute(Name:="NotesRequirementType")> _
    Public Enum NotesRequirementType
        <EnumMember(Value:="0")> NotApplicable
        <EnumMember(Value:="1")> NoNoteRequired
        <EnumMember(Value:="2")> SystemGeneratedNote
        <EnumMember(Value:="3")> ManualNoteOptional
        <EnumMember(Value:="4")> ManualNoteRequired
    End Enum

End Namespace
