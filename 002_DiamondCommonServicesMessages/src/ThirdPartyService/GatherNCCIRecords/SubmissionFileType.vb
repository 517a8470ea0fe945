' Kind of file submitted when gathering NCCI records, serialized by member name because no
' EnumMember value is given.
Imports System.Runtime.Serialization

Namespace ThirdPartyService.GatherNCCIRecords
    ''' <summary>
    ''' Submission File Type
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
    <DataContract(Name:="SubmissionFileType")> _
    Public Enum SubmissionFileType
        <EnumMember()> Original
        <EnumMember()> Replace
        <EnumMember()> Delete
    End Enum
End Namespace
