Imports System
Imports System.Runtime.Serialization

Namespace Enums.ESign
''' <summary>
''' No member has an explicit value, so each number is its position, from NA at 0 to Completed at 6.
''' Reordering or inserting breaks the match with the wire strings.
''' </summary>
<Serializable()> _
<DataContractAttribute(Name:="RecipientStatus")> _
Public Enum RecipientStatus As Byte
    ''' <summary>
    ''' Not Applicable
    ''' </summary>
    <EnumMemberAttribute(Value:="0")> NA
    ''' <summary>
    ''' Created
    ''' </summary>
    <EnumMemberAttribute(Value:="1")> Created
    ''' <summary>
    ''' Sent
    ''' </summary>
    <EnumMemberAttribute(Value:="2")> [Sent]
    ''' <summary>
    ''' Delivered
    ''' </summary>
    <EnumMemberAttribute(Value:="3")> [Delivered]
    ''' <summary>
    ''' Signed
    ''' </summary>
    <EnumMemberAttribute(Value:="4")> [Signed]
    ''' <summary>
    ''' Declined
    ''' </summary>
    <EnumMemberAttribute(Value:="5")> [Declined]
    ''' <summary>
    ''' Completed
    ''' </summary>
    <EnumMemberAttribute(Value:="6")> [Completed]
End Enum
End Namespace
