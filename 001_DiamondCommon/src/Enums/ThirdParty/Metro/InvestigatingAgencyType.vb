' Lists the agencies that may investigate an incident, each with a readable Description label and
' no explicit number.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace Enums.ThirdParty.Metro

    ''' <summary>
    ''' The XML serializers write the member name, such as CO_SO, because no XmlEnum attribute
    ''' renames it.
    ''' </summary>
    <Serializable()>
    <XmlType(Namespace:="http://www.vendor.example/common/enums/thirdparty/metro")>
    <XmlRoot(Namespace:="http://www.vendor.example/common/enums/thirdparty/metro")>
    <SoapType(Namespace:="http://www.vendor.example/common/enums/thirdparty/metro")>
    <DataContract(Name:="InvestigatingAgencyType")>
    Public Enum InvestigatingAgencyType

        ''' <summary>
        ''' Values follow declaration order, so PD is 0, CO_SO is 4 and DPS is 14. EnumMember
        ''' without a Value serializes the name, so inserting or reordering members shifts stored
        ''' numbers but not serialized text.
        ''' </summary>
        <EnumMember(), Description("Police Department")> PD
        <EnumMember(), Description("County Police")> CO_PD
        <EnumMember(), Description("Fire Department")> FD
        <EnumMember(), Description("County Fire")> CO_FD
        <EnumMember(), Description("County Sheriff")> CO_SO
        <EnumMember(), Description("Private Security")> SEC
        <EnumMember(), Description("Department of Motor Vehicles")> DMV
        <EnumMember(), Description("Highway Patrol")> HP
        <EnumMember(), Description("Township Fire Department")> TWP_FD
        <EnumMember(), Description("Township Police Department")> TWP_PD
        <EnumMember(), Description("Bureau of Vital Statistics")> BVS
        <EnumMember(), Description("Military Police")> MP
        <EnumMember(), Description("Coroner")> CORON
        <EnumMember(), Description("Emergency Medical Service")> EMS
        <EnumMember(), Description("Department of Public Safety")> DPS

    End Enum

End Namespace
