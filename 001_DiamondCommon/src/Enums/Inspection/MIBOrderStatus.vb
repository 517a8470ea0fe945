Imports System.Runtime.Serialization

Namespace Enums.Inspection
''' <summary>
''' Numbers are explicit, so reordering members leaves stored values unchanged.
''' </summary>
<Serializable()>
<DataContract(Name:="MIBOrderStatus")>
Public Enum MIBOrderStatus

    NA = 0

    Queued = 1

    Ordered = 2

    Errored = 3

    CopiedForward = 4

    Cancelled = 5

End Enum
End Namespace
