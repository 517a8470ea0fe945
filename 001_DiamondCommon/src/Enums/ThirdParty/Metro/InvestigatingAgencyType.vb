Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace Enums.ThirdParty.Metro

    ''' <summary>
    ''' Members have no explicit values, so they are numbered 0–14 in declaration order (PD 0, CO_SO
    ''' 4, DPS 14). Inserting or reordering a member renumbers every later one. PD, as 0, is also
    ''' what an unset field holds.
    ''' </summary>
    <Serializable()>
    <XmlType(Namespace:="http://www.vendor.example/common/enums/thirdparty/metro")>
    <XmlRoot(Namespace:="http://www.vendor.example/common/enums/thirdparty/metro")>
    <SoapType(Namespace:="http://www.vendor.example/common/enums/thirdparty/metro")>
    <DataContract(Name:="InvestigatingAgencyType")>
    Public Enum InvestigatingAgencyType

        <Description("Police Department")> PD
        <Description("County Police")> CO_PD
        <Description("Fire Department")> FD
        <Description("County Fire")> CO_FD
        <Description("County Sheriff")> CO_SO
        <Description("Private Security")> SEC
        <Description("Department of Motor Vehicles")> DMV
        <Description("Highway Patrol")> HP
        <Description("Township Fire Department")> TWP_FD
        <Description("Township Police Department")> TWP_PD
        <Description("Bureau of Vital Statistics")> BVS
        <Description("Military Police")> MP
        <Description("Coroner")> CORON
        <Description("Emergency Medical Service")> EMS
        <Description("Department of Public Safety")> DPS

    End Enum

End Namespace
