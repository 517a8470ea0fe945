' Orders three static loss history loads, 0 to 2; unlike LossHistoryLoadOrder, it has no trailing
' count member.
Option Strict On
Option Explicit On
Imports System.Runtime.Serialization

Namespace Enums.LossHistory
<Serializable>
<DataContract(Name:="LossHistoryStaticLoadOrder")>
Public Enum LossHistoryStaticLoadOrder
    <EnumMember([Value]:="0")>
    TypeOfLoss = 0
    <EnumMember([Value]:="1")>
    Source = 1
    <EnumMember([Value]:="2")>
    SureCharge = 2
End Enum

End Namespace
