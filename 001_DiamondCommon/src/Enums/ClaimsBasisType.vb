' Serializable data-contract enum whose members are sent as the string codes 0 to 2.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContractAttribute(Name:="ClaimsBasisType")>
Public Enum ClaimsBasisType
    ''' <summary>
    ''' Unknown is 0, so an unset value reads as Unknown.
    ''' </summary>
    <EnumMember(Value:="0")> Unknown
    <EnumMember(Value:="1")> Occurrence
    <EnumMember(Value:="2")> ClaimsMade
End Enum
End Namespace
