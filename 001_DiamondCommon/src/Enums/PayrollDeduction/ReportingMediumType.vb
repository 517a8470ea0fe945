' Implicit values 0 to 2 match their EnumMember strings, and only PaperStatement has a
' Description, which gives it a spaced label.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.PayrollDeduction
    <DataContractAttribute(Name:="ReportingMediumType")> _
    <Serializable()> _
    Public Enum ReportingMediumType
        <EnumMember(Value:="0")> None
        <EnumMember(Value:="1")> Electronically
        <Description("Paper Statement")> <EnumMember(Value:="2")> PaperStatement
    End Enum
End Namespace
