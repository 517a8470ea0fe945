Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.PriorCarrier

    ''' <summary>
    ''' Enum for LoadAll order used by ProtectionClassFactory.
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
     <DataContract(Name:="PriorCarrierLoadOrder")> _
    Public Enum PriorCarrierLoadOrder
        ''' <summary>
        ''' Each number here is also its EnumMember string; keep the two equal when adding or moving
        ''' a member, or the integer and its data contract text will disagree.
        ''' </summary>
        <EnumMember(Value:="0")> PriorCarrierLink = 0
        <EnumMember(Value:="1")> PriorCarrier = 1
        <EnumMember(Value:="2")> PriorCarrierNameLink = 2
        <EnumMember(Value:="3")> Name = 3
        <EnumMember(Value:="4")> MaxPriorCarrierNum = 4
    End Enum

    ''' <summary>
    ''' Enum for LoadStatic order used by ProtectionClassFactory.
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
     <DataContract(Name:="PriorCarrierStaticLoadOrder")> _
    Public Enum PriorCarrierStaticLoadOrder
        ''' <summary>
        ''' These take 0, 1 and 2 only from declaration order; a member inserted above another
        ''' shifts its number away from its EnumMember string.
        ''' </summary>
        <EnumMember(Value:="0")> Rollover
        <EnumMember(Value:="1")> PreviousInsurer
        <EnumMember(Value:="2")> PriorCarrierType
    End Enum

End Namespace
