' Two enums with implicit values from 0 that match their EnumMember strings. Unlike the modifier
' enums, they carry no XML or SOAP namespace attributes.
Imports System.Runtime.Serialization

Namespace Enums.Motor
    <DataContractAttribute(Name:="MotorStaticLoadOrder")> _
    <Serializable()> _
    Public Enum MotorStaticLoadOrder
        <EnumMember(Value:="0")> MotorType
        <EnumMember(Value:="1")> FuelType
        <EnumMember(Value:="2")> CoverageCode
        <EnumMember(Value:="3")> CoverageLimit
        <EnumMember(Value:="4")> PDetailTables
    End Enum

    <DataContractAttribute(Name:="MotorLoadOrder")> _
    <Serializable()> _
    Public Enum MotorLoadOrder
        <EnumMember(Value:="0")> MotorLink
        <EnumMember(Value:="1")> Motor
        <EnumMember(Value:="2")> MotorCoverageLink
        <EnumMember(Value:="3")> Coverage
        ''' <summary>
        ''' MaxNum has value 4, which equals the count of members before it.
        ''' </summary>
        <EnumMember(Value:="4")> MaxNum
    End Enum

End Namespace
