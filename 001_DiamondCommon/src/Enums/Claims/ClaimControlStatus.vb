' Gives claim statuses Open, Closed and Pending as 1 to 3, with Blank at -1, which serializes as
' the string "-1".
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
    <DataContract(Name:="ClaimControlStatus")>
    <Serializable()>
    Public Enum ClaimControlStatus
        <EnumMember(Value:="-1")> Blank = -1
        <EnumMember(Value:="1")> Open = 1
        <EnumMember(Value:="2")> Closed = 2
        <EnumMember(Value:="3")> Pending = 3
    End Enum
End Namespace
