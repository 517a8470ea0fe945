' Orders loss history loading. MaxNum, 2, equals the count of members before it, so it can bound
' loops or size arrays.
Option Strict On
Option Explicit On
Imports System.Runtime.Serialization

Namespace Enums.LossHistory

<Serializable>
<DataContract(Name:="LossHistoryLoadOrder")>
Public Enum LossHistoryLoadOrder
    <EnumMember([Value]:="0")>
    LossHistory = 0
    <EnumMember([Value]:="1")>
    LossHistoryDetail = 1
    <EnumMember([Value]:="2")>
    MaxNum = 2
End Enum

End Namespace
