Imports System
Imports System.Runtime.Serialization

Namespace Enums.ESign
''' <summary>
''' Assuresign takes 2 by position. QwikSign is pinned to 11, which leaves 3 to 10 undefined.
''' </summary>
<Serializable()> _
<DataContractAttribute(Name:="ESignVendor")> _
Public Enum ESignVendor As Byte
    ''' <summary>
    ''' Not Applicable
    ''' </summary>
    <EnumMemberAttribute(Value:="0")> NA = 0
    ''' <summary>
    ''' DocuSign
    ''' </summary>
    <EnumMemberAttribute(Value:="1")> DocuSign
    ''' <summary>
    ''' AssureSign
    ''' </summary>
    <EnumMemberAttribute(Value:="2")> Assuresign
    ''' <summary>
    ''' QwikSign
    ''' </summary>
    <EnumMemberAttribute(Value:="11")> QwikSign = 11
End Enum
End Namespace
