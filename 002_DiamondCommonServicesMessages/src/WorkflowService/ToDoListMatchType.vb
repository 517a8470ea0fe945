' How to-do list entries are compared (not at all, partially or exactly), sent as "0" to "2".
Imports System.Runtime.Serialization

Namespace WorkflowService
    <DataContract(Name:="ToDoListMatchType")> _
    Public Enum ToDoListMatchType
        <EnumMember(Value:="0")> _
        NoCompare

        <EnumMember(Value:="1")> _
        PartialMatch

        <EnumMember(Value:="2")> _
        ExactMatch
    End Enum
End Namespace
