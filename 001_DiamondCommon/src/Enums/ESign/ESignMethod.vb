Imports System
Imports System.Runtime.Serialization

Namespace Enums.ESign
''' <summary>
''' The type is byte-backed, and Remote is 1 and InOffice 2 by position after NA.
''' </summary>
<Serializable()> _
<DataContractAttribute(Name:="ESignMethod")> _
Public Enum ESignMethod As Byte
    ''' <summary>
    ''' Not Applicable
    ''' </summary>
    <EnumMemberAttribute(Value:="0")> NA = 0
    ''' <summary>
    ''' Remote
    ''' </summary>
    <EnumMemberAttribute(Value:="1")> Remote
    ''' <summary>
    ''' In-Office
    ''' </summary>
    <EnumMemberAttribute(Value:="2")> InOffice
End Enum
End Namespace
