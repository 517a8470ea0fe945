' Validation severities with None at 0 as the unset value and Other at 4.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="ValidationSeverityType")> _
Public Enum ValidationSeverityType
    <EnumMember(Value:="0")> None = 0
    <EnumMember(Value:="1")> Errors = 1
    <EnumMember(Value:="3")> Warning = 2
    <EnumMember(Value:="4")> Other = 4
End Enum
End Namespace
