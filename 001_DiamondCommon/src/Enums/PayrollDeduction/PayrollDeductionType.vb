' Deduction frequencies with implicit values 0 to 4 matching their EnumMember strings; None, at 0,
' is the unset default.
Imports System.Runtime.Serialization

Namespace Enums.PayrollDeduction
    <DataContractAttribute(Name:="PayrollDeductionType")> _
    <Serializable()> _
    Public Enum PayrollDeductionType
        <EnumMember(Value:="0")> None
        <EnumMember(Value:="1")> Weekly
        <EnumMember(Value:="2")> Biweekly
        <EnumMember(Value:="3")> Monthly
        <EnumMember(Value:="4")> SemiMonthly
    End Enum
End Namespace
