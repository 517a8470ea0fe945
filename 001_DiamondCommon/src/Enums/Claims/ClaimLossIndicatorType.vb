' Indicates no loss (0), a partial loss (1) or a total loss (2). Partial is bracketed because it
' is a Visual Basic keyword.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims

    <DataContract(Name:="ClaimLossIndicatorType")>
    <Serializable()>
    Public Enum ClaimLossIndicatorType
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> [Partial] = 1
        <EnumMember(Value:="2")> Total = 2
    End Enum
End Namespace
