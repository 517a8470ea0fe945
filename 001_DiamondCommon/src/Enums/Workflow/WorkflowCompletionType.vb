' Workflow completion kinds: NotApplicable at 0 as the default, then Completed, System and
' ExpiredCompleted at 1 to 3.
Imports System.Runtime.Serialization

Namespace Enums.Workflow
    <Serializable()> _
    <DataContract(Name:="WorkflowCompletionType")> _
    Public Enum WorkflowCompletionType
        <EnumMember(Value:="0")> NotApplicable = 0
        <EnumMember(Value:="1")> Completed = 1
        <EnumMember(Value:="2")> System = 2
        <EnumMember(Value:="3")> ExpiredCompleted = 3
    End Enum
End Namespace
