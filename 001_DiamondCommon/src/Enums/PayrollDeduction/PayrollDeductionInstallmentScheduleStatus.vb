' Installment schedule statuses with implicit values 0 to 5 matching their EnumMember strings;
' None, at 0, is the default of an unset field.
Imports System.Runtime.Serialization

Namespace Enums.PayrollDeduction
    <DataContractAttribute(Name:="PayrollDeductionInstallmentScheduleStatus")> _
    <Serializable()> _
    Public Enum PayrollDeductionInstallmentScheduleStatus
        <EnumMember(Value:="0")> None
        <EnumMember(Value:="1")> Unprocessed
        <EnumMember(Value:="2")> Received
        <EnumMember(Value:="3")> Pending
        <EnumMember(Value:="4")> Missed
        <EnumMember(Value:="5")> Spread
    End Enum
End Namespace
