' Special queue selections held as zero or negative values: any queue at 0, no queue at -1 and the
' user's own queues at -2, each with a Description label.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Workflow
    ''' <summary>
    ''' Special Queue Types.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="SpecialQueueTypes")> _
    Public Enum SpecialQueueType
        <EnumMember(Value:="0")> <Description("Any Queue")> AnyQueue = 0
        <EnumMember(Value:="-1")> <Description("No Queue")> NoQueue = -1
        <EnumMember(Value:="-2")> <Description("My Queues")> MyQueues = -2
    End Enum
End Namespace
