' Tracks MIB order states; EnumMember has no Value here, so data contracts write each member's
' name, not its number.
Imports System.Runtime.Serialization

Namespace Enums.Inspection
<Serializable()>
<DataContract(Name:="MIBOrderStatus")>
Public Enum MIBOrderStatus

    <EnumMember()> NA = 0

    <EnumMember()> Queued = 1

    <EnumMember()> Ordered = 2

    <EnumMember()> Errored = 3

    <EnumMember()> CopiedForward = 4

    <EnumMember()> Cancelled = 5

End Enum
End Namespace
