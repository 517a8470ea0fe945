' Targets of a transfer: not assigned at 0, which is the zero default, a user at 1, or a queue at
' 2.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Workflow
    <Serializable()> _
    <DataContract(Name:="TransferType")> _
    Public Enum TransferType
        <EnumMember(Value:="0")> NotAssigned = 0
        <EnumMember(Value:="1")> User = 1
        <EnumMember(Value:="2")> Queue = 2
    End Enum
End Namespace
