' Gives kinds of payment processor audit event: 0 none, then add, change default and delete as 1
' to 3, sent as number strings.
Imports System.Runtime.Serialization

Namespace Enums.Billing
    <Serializable()>
    <DataContractAttribute(Name:="PaymentProcessorEventAuditType")>
    Public Enum PaymentProcessorEventAuditType As Integer
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> Add = 1
        <EnumMember(Value:="2")> ChangeDefault = 2
        <EnumMember(Value:="3")> Delete = 3
    End Enum
End Namespace
