' Update extents with None at 0, so an unset field reads as None; PartialUpdate is 1 and
' CompleteUpdate 2.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="UpdateType")> _
Public Enum UpdateType
    <EnumMember(Value:="0")> None = 0
    <EnumMember(Value:="1")> PartialUpdate = 1
    <EnumMember(Value:="2")> CompleteUpdate = 2
End Enum
End Namespace
