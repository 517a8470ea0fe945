' State of a schedule operation, sent as "0" to "2" in declaration order.
Imports System.Runtime.Serialization

Namespace ScheduleRunnerService.ProcessSchedule
    <DataContract(Name:="OperationStatus")> _
    Public Enum OperationStatus
        <EnumMember(Value:="0")> Running
        <EnumMember(Value:="1")> Completed
        <EnumMember(Value:="2")> Failed
    End Enum
End Namespace
