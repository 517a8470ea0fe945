' Validation message display filters, with ShowAll at 0 and therefore the value of an unset field.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="ValidationDisplayType")> _
Public Enum ValidationDisplayType
    <EnumMember(Value:="0")> ShowAll = 0
    ''' <summary>
    ''' Error is a Visual Basic keyword, hence the brackets.
    ''' </summary>
    <EnumMember(Value:="1")> [Error] = 1
    <EnumMember(Value:="2")> Warning = 2
    <EnumMember(Value:="3")> Transfer = 3
    <EnumMember(Value:="4")> Other = 4
End Enum
End Namespace
