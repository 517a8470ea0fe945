' Whether a schedule request launches a schedule or checks its status, sent as "0" or "1".
Imports System.Runtime.Serialization

Namespace ScheduleRunnerService.ProcessSchedule
    <DataContract(Name:="OperationType")> _
    Public Enum OperationType
        <EnumMember(Value:="0")> LaunchSchedule
        <EnumMember(Value:="1")> InspectStatus
    End Enum
End Namespace
