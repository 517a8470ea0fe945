Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Namespace Enums.LossHistory
''' <summary>
''' No source uses 2. Sources pair a base with its Overridden form (Clue 1/4, DiamondClaim 11/19,
''' CMS 12/13, APlus 16/17, Legacy 18/20), and Summary variants take 6 to 9.
''' </summary>
<Serializable>
<DataContract(Name:="LossHistorySource")>
Public Enum LossHistorySource

    ''' <summary>
    ''' Zero is the value an unset field of this type holds, so a source that was never assigned
    ''' reads as NA.
    ''' </summary>
    <EnumMember([Value]:="0")>
    NA = 0

    ''' <summary>
    ''' Each EnumMember string is the text a data contract serializer writes and reads for its
    ''' member, and every one here matches the integer, so changing either one breaks data already
    ''' stored.
    ''' </summary>
    <EnumMember([Value]:="1")>
    ClueReport = 1
    <EnumMember([Value]:="3")>
    Manual = 3
    <EnumMember([Value]:="4")>
    OverriddenClue = 4
    <EnumMember([Value]:="5")>
    Other = 5
    <EnumMember([Value]:="6")>
    Summary = 6
    <EnumMember([Value]:="7")>
    SummaryClue = 7
    <EnumMember([Value]:="8")>
    SummaryOverriddenClue = 8
    <EnumMember([Value]:="9")>
    SummaryManual = 9
    <EnumMember([Value]:="10")>
    Conversion = 10
    <EnumMember([Value]:="11")>
    DiamondClaim = 11
    <EnumMember([Value]:="12")>
    CMSImport = 12
    <EnumMember([Value]:="13")>
    OverriddenCMS = 13
    <EnumMember([Value]:="14")>
    BureauReports = 14
    <EnumMember([Value]:="15")>
    HistoricalLossReports = 15
    <EnumMember([Value]:="16")>
    APlusReport = 16
    <EnumMember([Value]:="17")>
    OverriddenAPlus = 17
    <EnumMember([Value]:="18")>
    LegacyClaim = 18
    <EnumMember([Value]:="19")>
    OverriddenDiamondClaim = 19
    ''' <summary>
    ''' A new member would need its own EnumMember string, because with DataContract on the enum a
    ''' member without one cannot be serialized.
    ''' </summary>
    <EnumMember([Value]:="20")>
    OverriddenLegacyClaim = 20

End Enum
End Namespace
