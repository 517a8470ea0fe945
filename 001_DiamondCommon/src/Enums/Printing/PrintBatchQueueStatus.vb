' Queue states for a print batch item. Pending is 0, so a new unassigned field starts as Pending;
' ErrorOccurred is 3 here but 5 in PrintJobStatus.
Namespace Enums.Printing
    <Serializable()> <Runtime.Serialization.DataContract(Name:="PrintBatchQueueStatus")>
    Public Enum PrintBatchQueueStatus
        <Runtime.Serialization.EnumMember(Value:="0")>
        Pending = 0
        <Runtime.Serialization.EnumMember(Value:="1")>
        Ready = 1
        <Runtime.Serialization.EnumMember(Value:="2")>
        Printed = 2
        <Runtime.Serialization.EnumMember(Value:="3")>
        ErrorOccurred = 3
    End Enum
End Namespace
