' Actions that can be taken on a claim verification item, numbered 1 to 5 with matching serialized
' strings. No member has the value 0, so an unset field matches no named action.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.Claims
<Serializable()> _
<DataContractAttribute(Name:="VerificationActionType")> _
Public Enum VerificationActionType
    <EnumMember(Value:="1"), Description("Replace")> Replace = 1
    <EnumMember(Value:="2"), Description("Delete")> [Delete] = 2
    <EnumMember(Value:="3"), Description("NoAction")> NoAction = 3
    <EnumMember(Value:="4"), Description("Retain")> Retain = 4
    <EnumMember(Value:="5"), Description("MustDelete")> MustDelete = 5
End Enum
End Namespace
