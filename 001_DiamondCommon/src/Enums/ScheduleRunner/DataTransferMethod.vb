' Names the protocols a data transfer can use; each member serializes as its number in string form
' and shows its Description text.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.ScheduleRunner

    ''' <summary>
    ''' Represents Data Transfer Methods.
    ''' </summary>
    <Serializable(), DataContract(Name:="DataTransferMethod")>
    Public Enum DataTransferMethod

        ''' <summary>
        ''' Zero is the unset default; Browsable(False) hides it from designers that read the
        ''' attribute.
        ''' </summary>
        <EnumMember(Value:="0"), Browsable(False), Description("N/A")>
        NotAssigned = 0

        <EnumMember(Value:="1"), Description("SFTP")>
        SFTP = 1

        <EnumMember(Value:="2"), Description("SCP")>
        SCP = 2

        <EnumMember(Value:="3"), Description("FTP")>
        FTP = 3

        <EnumMember(Value:="4"), Description("WebDAV")>
        WebDAV = 4
    End Enum

End Namespace
