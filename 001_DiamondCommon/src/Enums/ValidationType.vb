' Validation kinds valued 1 to 8 without gaps. No member is 0, so an unset field has no EnumMember
' and cannot be data-contract serialized.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="ValidationType")> _
Public Enum ValidationType
    <EnumMember(Value:="1")> ScreenSave = 1
    <EnumMember(Value:="2")> Save = 2
    <EnumMember(Value:="3")> Rate = 3
    <EnumMember(Value:="4")> Issue = 4
    <EnumMember(Value:="5")> Submit = 5
    <EnumMember(Value:="6")> ConvertForRenewal = 6
    <EnumMember(Value:="7")> AACS = 7
    <EnumMember(Value:="8")> PostRate = 8
End Enum
End Namespace
