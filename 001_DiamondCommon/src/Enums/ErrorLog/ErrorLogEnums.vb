' Classifies error-log entries by type, severity and category, and names the filters for querying
' the log. Every member has an explicit number that is repeated as its serialized string. The
' first three enums use 0 as an Unassigned value that is hidden from browsers.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.ErrorLog
    <Serializable()>
    <DataContract(Name:="ErrorType")>
    Public Enum ErrorType
        ''' <summary>
        ''' Unassigned is what a new, uninitialized field of this type holds, since enum fields
        ''' start at 0.
        ''' </summary>
        <EnumMember(Value:="0")> <Browsable(False)> Unassigned = 0
        <EnumMember(Value:="1")> Validation = 1
        <EnumMember(Value:="2")> [Error] = 2
        <EnumMember(Value:="3")> Information = 3
        <EnumMember(Value:="4")> Debug = 4

    End Enum

    <Serializable()>
    <DataContract(Name:="ErrorSeverity")>
    Public Enum ErrorSeverity
        <EnumMember(Value:="0")> <Browsable(False)> Unassigned = 0
        ''' <summary>
        ''' Severity rises with the number, from Low at 1 to Critical at 4, so numeric comparisons
        ''' order the levels.
        ''' </summary>
        <EnumMember(Value:="1")> [Low] = 1
        <EnumMember(Value:="2")> [Medium] = 2
        <EnumMember(Value:="3")> [High] = 3
        <EnumMember(Value:="4")> [Critical] = 4
    End Enum

    <Serializable()>
    <DataContract(Name:="ErrorCategory")>
    Public Enum ErrorCategory
        <EnumMember(Value:="0")> <Browsable(False)> Unassigned = 0
        ''' <summary>
        ''' Numbering jumps from 0 to 3; the explicit values keep the stored category numbers fixed
        ''' whatever the declaration order.
        ''' </summary>
        <EnumMember(Value:="3")> Rating = 3
        <EnumMember(Value:="4")> Claims = 4
        <EnumMember(Value:="5")> Billing = 5
        <EnumMember(Value:="6")> Policy = 6
        <EnumMember(Value:="7")> Detail = 7
        <EnumMember(Value:="8")> Print = 8
        <EnumMember(Value:="9")> Database = 9
        <EnumMember(Value:="10")> Other = 10
        <EnumMember(Value:="11")> Admin = 11
        <EnumMember(Value:="12")> Mobile = 12
        <EnumMember(Value:="13")> IntegrationServices = 13
    End Enum


    <Serializable()>
    <DataContract(Name:="ErrorLogFilterType")>
    Public Enum ErrorLogFilterType
        <EnumMember(Value:="0")> <Description("None")> None = 0
        <EnumMember(Value:="1")> <Description("By Date")> ByDate = 1
        <EnumMember(Value:="2")> <Description("By Policy")> ByPolicy = 2
        ''' <summary>
        ''' This single filter covers type, severity and category together.
        ''' </summary>
        <EnumMember(Value:="3")> <Description("By Type\Severity\Catgegory")> ByTypeSeverity = 3
    End Enum

End Namespace
