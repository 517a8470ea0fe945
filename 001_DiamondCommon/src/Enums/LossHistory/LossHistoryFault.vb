' Records fault on a past loss. NA at 0 is what an unset field holds, and it is distinct from
' Undetermined at 4.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace Enums.LossHistory
<Serializable>
<DataContract(Name:="LossHistoryFault")>
Public Enum LossHistoryFault

    <EnumMember([Value]:="0")>
    NA = 0

    <EnumMember([Value]:="1")>
    AtFault = 1
    <EnumMember([Value]:="2")>
    PartiallyAtFault = 2
    <EnumMember([Value]:="3")>
    NotAtFault = 3
    <EnumMember([Value]:="4")>
    Undetermined = 4

End Enum
End Namespace
