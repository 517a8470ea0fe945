Imports System
Imports System.Runtime.Serialization

Namespace Enums.DMV
''' <summary>
''' The type is byte-backed. Completed, Skipped and Failed are 1 to 3 by position, so their order
''' must keep matching the wire strings.
''' </summary>
<Serializable()> _
<DataContractAttribute(Name:="ResultType")> _
Public Enum ResultType As Byte
    ''' <summary>
    ''' Not Applicable
    ''' </summary>
    <EnumMemberAttribute(Value:="0")> NA = 0
    ''' <summary>
    ''' Completed
    ''' </summary>
    <EnumMemberAttribute(Value:="1")> Completed
    ''' <summary>
    ''' Skipped
    ''' </summary>
    <EnumMemberAttribute(Value:="2")> Skipped
    ''' <summary>
    ''' Failed
    ''' </summary>
    <EnumMemberAttribute(Value:="3")> Failed
End Enum
End Namespace
