' Lists positions used when loading residence information and its address links, details and
' addresses, as three sequences: full, link-based and static. The first two share names but not
' numbers. ResidenceInfoLoadOrder puts ResidenceInfoLink at 0 and shifts each shared name up by
' one, so ResidenceInfo is 0 in one and 1 in the other, and Address is 3 versus 4.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.ResidenceInfo

    ''' <summary>
    ''' Enum for LoadAll order used by ResidenceInfoFactory.
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
     <DataContract(Name:="ResidenceInfoLoadAllOrder")> _
    Public Enum ResidenceInfoLoadAllOrder
        <EnumMember(Value:="0")> ResidenceInfo = 0
        <EnumMember(Value:="1")> ResidenceInfoAddressLink = 1
        <EnumMember(Value:="2")> ResidenceInfoDetail = 2
        <EnumMember(Value:="3")> Address = 3
        <EnumMember(Value:="4")> MaxResidenceInfoNum = 4
        <EnumMember(Value:="5")> MaxResidenceInfoDetailNum = 5
    End Enum

    ''' <summary>
    ''' Enum for LoadOrder used by ResidenceInfoFactory.
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
     <DataContract(Name:="ResidenceInfoLoadOrder")> _
    Public Enum ResidenceInfoLoadOrder
        ''' <summary>
        ''' Having this member at 0 is what shifts every later name one position above its
        ''' ResidenceInfoLoadAllOrder counterpart.
        ''' </summary>
        <EnumMember(Value:="0")> ResidenceInfoLink = 0
        <EnumMember(Value:="1")> ResidenceInfo = 1
        <EnumMember(Value:="2")> ResidenceInfoAddressLink = 2
        <EnumMember(Value:="3")> ResidenceInfoDetail = 3
        <EnumMember(Value:="4")> Address = 4
        <EnumMember(Value:="5")> MaxResidenceInfoNum = 5
        <EnumMember(Value:="6")> MaxResidenceInfoDetailNum = 6
    End Enum

    ''' <summary>
    ''' Enum for LoadStatic order used by ResidenceInfoFactory.
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
     <DataContract(Name:="ResidenceInfoStaticLoadOrder")> _
    Public Enum ResidenceInfoStaticLoadOrder
        ''' <summary>
        ''' No explicit numbers are given, so these take 0 and 1 in declared order, matching their
        ''' EnumMember values. Reordering the members changes both.
        ''' </summary>
        <EnumMember(Value:="0")> Combo
        <EnumMember(Value:="1")> CurrentResInfoType
    End Enum

End Namespace
