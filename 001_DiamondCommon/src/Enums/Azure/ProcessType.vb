Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Azure
    ''' <summary>
    ''' Specifies the type of process that streamed the documents.
    ''' </summary>
    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Azure")>
    Public Enum ProcessType

        ''' <summary>
        ''' The document was printed.
        ''' </summary>
        <EnumMember(Value:="0")>
        <Description("Print")>
        Print

        ''' <summary>
        ''' The attachments were created.
        ''' </summary>
        <EnumMember(Value:="1")>
        <Description("Attachments")>
        Attachments

        ''' <summary>
        ''' They were both a print and an attachment created.
        ''' </summary>
        <EnumMember(Value:="2")>
        <Description("Both")>
        Both

    End Enum
End Namespace
