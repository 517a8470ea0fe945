Imports System
Imports System.Runtime.Serialization

Namespace Enums.ESign
''' <summary>
''' The contract name is ESignLevel. Policy and Claimant take 1 and 2 by position.
''' </summary>
<Serializable()> _
<DataContractAttribute(Name:="ESignLevel")> _
Public Enum Level As Byte
    ''' <summary>
    ''' Not Applicable
    ''' </summary>
    <EnumMemberAttribute(Value:="0")> NA = 0
    ''' <summary>
    ''' Policy
    ''' </summary>
    <EnumMemberAttribute(Value:="1")> Policy
    ''' <summary>
    ''' Claimant
    ''' </summary>
    <EnumMemberAttribute(Value:="2")> Claimant
End Enum
End Namespace
