' Marks an assignment as primary (1) or secondary (2). No member is 0, so the default value has no
' name.
Imports System.Runtime.Serialization

Namespace Enums.Claims
    <Serializable(), DataContract(Name:="ClaimsAssignmentLevel")>
    Public Enum ClaimsAssignmentLevel
        <EnumMember(Value:="1")>
        Primary = 1
        <EnumMember(Value:="2")>
        Secondary = 2
    End Enum
End Namespace
