' Names the states of a renewal queue log entry, from Undetermined at 0 through Running and
' Completed to Failed at 3.
Imports System.Runtime.Serialization

Namespace Enums
    <Serializable()>
    <DataContract(Name:="RenewalQueueLogStatusType")>
    Public Enum RenewalQueueLogStatusType
        <EnumMember(Value:="0")>
        Undetermined
        <EnumMember(Value:="1")>
        Running
        <EnumMember(Value:="2")>
        Completed
        <EnumMember(Value:="3")>
        Failed
    End Enum
End Namespace
