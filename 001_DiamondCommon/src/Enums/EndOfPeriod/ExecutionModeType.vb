' Ways an end-of-period run can execute, stored as a Byte. Normal is numbered 1, and the two
' members after it continue from there by declaration order, so inserting a member shifts their
' numbers.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.EndOfPeriod
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/EndOfPeriod", Name:="ExecutionModeType")>
    Public Enum ExecutionModeType As Byte
        <EnumMember(Value:="0")> Normal = 1
        <EnumMember(Value:="1")> <Description("Multi-threaded")> Multithreaded
        <EnumMember(Value:="2")> <Description("Multi-threaded Batch")> MultithreadedBatch
    End Enum
End Namespace
