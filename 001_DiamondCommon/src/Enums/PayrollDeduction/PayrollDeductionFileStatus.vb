' File statuses with implicit values 0 to 5 that match their EnumMember strings; None, at 0, is
' what an unset field holds.
Imports System.Runtime.Serialization

Namespace Enums.PayrollDeduction
    <DataContractAttribute(Name:="PayrollDeductionFileStatus")> _
    <Serializable()> _
    Public Enum PayrollDeductionFileStatus
        <EnumMember(Value:="0")> None
        <EnumMember(Value:="1")> FileStart
        <EnumMember(Value:="2")> FileStop
        <EnumMember(Value:="3")> Changed
        <EnumMember(Value:="4")> InfoChanged
        <EnumMember(Value:="5")> UnChanged
    End Enum
End Namespace
