' Classifies claim adjusters by role, such as inside, outside, subrogation, SIU, salvage or AOB.
Imports System.Runtime.Serialization

Namespace Enums.Claims
    <Serializable(), DataContract(Name:="ClaimsAdjusterType")>
    Public Enum ClaimsAdjusterType
        ''' <summary>
        ''' NA (-1) differs from None (0). The type's default is None, so NA has to be set on
        ''' purpose.
        ''' </summary>
        <EnumMember(Value:="-1")>
        NA = -1
        <EnumMember(Value:="0")>
        None = 0
        <EnumMember(Value:="1")>
        Inside = 1
        <EnumMember(Value:="2")>
        Outside = 2
        <EnumMember(Value:="3")>
        Subro = 3
        <EnumMember(Value:="4")>
        SIU = 4
        <EnumMember(Value:="5")>
        Salvage = 5
        <EnumMember(Value:="6")>
        AOB = 6
    End Enum
End Namespace
