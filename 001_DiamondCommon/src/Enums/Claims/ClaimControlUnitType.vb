' Lists six unit kinds numbered 1 to 6, from Vehicle to Airport, serialized as number strings.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
    <DataContract(Name:="ClaimControlUnitType")>
    <Serializable()>
    Public Enum ClaimControlUnitType
        <EnumMember(Value:="1")> Vehicle = 1
        <EnumMember(Value:="2")> Motorcycle = 2
        <EnumMember(Value:="3")> Watercraft = 3
        ''' <summary>
        ''' Property is bracketed because it is a Visual Basic keyword.
        ''' </summary>
        <EnumMember(Value:="4")> [Property] = 4
        <EnumMember(Value:="5")> Aircraft = 5
        <EnumMember(Value:="6")> Airport = 6
    End Enum
End Namespace
