' States of a workflow item, open, completed, overdue or escalated, at 1 to 4 with Description
' labels; NA at 0 is the default and has no label.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Workflow
    <Serializable()> _
    <DataContract(Name:="WorkflowCompletionStatus")> _
    Public Enum WorkflowCompletionStatus
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> <Description("Open")> Open = 1
        <EnumMember(Value:="2")> <Description("Completed")> Completed = 2
        <EnumMember(Value:="3")> <Description("Overdue")> Overdue = 3
        <EnumMember(Value:="4")> <Description("Escalated")> Escalated = 4
    End Enum
End Namespace
