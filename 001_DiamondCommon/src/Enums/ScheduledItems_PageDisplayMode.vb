' Tells a scheduled items page whether it is adding or editing, with Add as the default 0 and Edit
' as 1.
Imports System.Runtime.Serialization

Namespace Enums
    <Serializable()>
    <DataContract(Name:="ScheduledItems_PageDisplayMode")>
    Public Enum ScheduledItems_PageDisplayMode
        <EnumMember(Value:="0")>
        Add

        <EnumMember(Value:="1")>
        Edit
    End Enum
End Namespace
