' True is -1 to match VB's CInt(True), False is 0, and Missing at -2 is outside both.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="TriState")> _
Public Enum TriState
    <EnumMember(Value:="-1")> [True] = -1
    <EnumMember(Value:="0")> [False] = 0
    <EnumMember(Value:="-2")> Missing = -2
End Enum
End Namespace
