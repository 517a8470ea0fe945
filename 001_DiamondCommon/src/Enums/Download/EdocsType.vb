' Kinds of electronic documents to download, numbered 1 to 5. Only DecPage sets a value, and the
' rest count up from it.
Imports System.Runtime.Serialization

Namespace Enums.Download
<Serializable()>
<DataContractAttribute(Name:="EdocsType")>
Public Enum EdocsType As Integer
    ''' <summary>
    ''' There is no zero member, so an unset field equals no named document type.
    ''' </summary>
    <EnumMemberAttribute(Value:="1")> DecPage = 1
    <EnumMemberAttribute(Value:="2")> FinalCancellation
    <EnumMemberAttribute(Value:="3")> LegalCancellationNotice
    <EnumMemberAttribute(Value:="4")> PolicyForm
    <EnumMemberAttribute(Value:="5")> NonRenewal
End Enum

End Namespace
