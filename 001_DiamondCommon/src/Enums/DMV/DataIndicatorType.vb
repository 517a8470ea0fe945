Imports System
Imports System.Runtime.Serialization

Namespace Enums.DMV
''' <summary>
''' The type is byte-backed, so values stay within 0 to 255. Production and Test take 1 and 2 by
''' position.
''' </summary>
<Serializable()> _
<DataContractAttribute(Name:="DataIndicatorType")> _
Public Enum DataIndicatorType As Byte
    ''' <summary>
    ''' Not Applicable
    ''' </summary>
    <EnumMemberAttribute(Value:="0")> NA = 0
    ''' <summary>
    ''' Production
    ''' </summary>
    <EnumMemberAttribute(Value:="1")> Production
    ''' <summary>
    ''' Test
    ''' </summary>
    <EnumMemberAttribute(Value:="2")> Test
End Enum
End Namespace
