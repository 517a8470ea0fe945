' Declares report enumerations: output format, the level a report belongs to, the report server
' type, and an active or inactive status. The first three carry XmlType, XmlRoot and SoapType
' attributes that place them in one XML namespace for XML and SOAP serialization, plus a
' DataContract name. ReportStatus carries only the DataContract. Data contract output uses each
' member's numeric Value text.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.Reports

    ''' <summary>
    ''' There is no zero member, so a default field holds 0, which matches neither HTML nor PDF.
    ''' </summary>
    <Serializable()> _
     <System.Xml.Serialization.XmlType([Namespace]:="http://www.ralrolor.com/common/enums/reports")> _
     <System.Xml.Serialization.XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/reports")> _
     <System.Xml.Serialization.SoapType([Namespace]:="http://www.ralrolor.com/common/enums/reports")> _
     <DataContract(Name:="ReportFormat")> _
    Public Enum ReportFormat
        <EnumMember(Value:="1")> _
        HTML = 1
        <EnumMember(Value:="2")> _
        PDF = 2
    End Enum

    ''' <summary>
    ''' Levels run 1 to 9 with no zero member, so an uninitialized value also falls outside every
    ''' name.
    ''' </summary>
    <Serializable()> _
    <System.Xml.Serialization.XmlType([Namespace]:="http://www.ralrolor.com/common/enums/reports")> _
    <System.Xml.Serialization.XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/reports")> _
    <System.Xml.Serialization.SoapType([Namespace]:="http://www.ralrolor.com/common/enums/reports")> _
     <DataContract(Name:="ReportLevel")> _
    Public Enum ReportLevel
        <EnumMember(Value:="1")> _
        System = 1
        <EnumMember(Value:="2")> _
        General = 2
        <EnumMember(Value:="3")> _
        Policy = 3
        <EnumMember(Value:="4")> _
        Claims = 4
        <EnumMember(Value:="5")> _
        Claimant = 5
        <EnumMember(Value:="6")> _
        ClaimFeature = 6
        <EnumMember(Value:="7")> _
        ClaimTransaction = 7
        <EnumMember(Value:="8")> _
        Management = 8
        <EnumMember(Value:="9")> _
        Dashboard = 9
    End Enum

    <Serializable()> _
     <System.Xml.Serialization.XmlType([Namespace]:="http://www.ralrolor.com/common/enums/reports")> _
     <System.Xml.Serialization.XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/reports")> _
     <System.Xml.Serialization.SoapType([Namespace]:="http://www.ralrolor.com/common/enums/reports")> _
     <DataContract(Name:="ReportServerType")> _
    Public Enum ReportServerType
        <EnumMember(Value:="1")> _
        SSRS = 1
        <EnumMember(Value:="2")> _
        Exago = 2
        ''' <summary>
        ''' Because Unknown is zero, an unset server type reads as Unknown rather than as one of the
        ''' real servers.
        ''' </summary>
        <EnumMember(Value:="0")> _
        Unknown = 0 'Unknown should always be zero
    End Enum

    <Serializable()> _
     <DataContract(Name:="ReportStatus")> _
    Public Enum ReportStatus
        <EnumMember(Value:="1")> _
        Active = 1
        <EnumMember(Value:="2")> _
        All = 2
        ''' <summary>
        ''' With All (2) beside Active (1) and Inactive (0), this enum can express a filter as well
        ''' as a status. A default field reads as Inactive.
        ''' </summary>
        <EnumMember(Value:="0")> _
        Inactive = 0 'Inactive should always be zero
    End Enum

End Namespace
