Imports System
Imports System.Runtime.Serialization

Namespace Enums.DMV
''' <summary>
''' The type is byte-backed, and Normal and InitialLoad take 1 and 2 from their position after NA.
''' </summary>
<Serializable()> _
<DataContractAttribute(Name:="DataModeType")> _
Public Enum DataModeType As Byte
    ''' <summary>
    ''' Not Applicable
    ''' </summary>
    <EnumMemberAttribute(Value:="0")> NA = 0
    ''' <summary>
    ''' Normal
    ''' </summary>
    <EnumMemberAttribute(Value:="1")> Normal
    ''' <summary>
    ''' Initial Load
    ''' </summary>
    <EnumMemberAttribute(Value:="2")> InitialLoad
End Enum
End Namespace
