' Enumerates source kinds numbered zero to eight, each written to and read from data contracts as
' its number in string form.
Imports System.Runtime.Serialization

Namespace Enums.Security

    <Serializable(), DataContract(Name:="BusinessInterfaceSourceType")>
    Public Enum BusinessInterfaceSourceType
        ''' <summary>
        ''' Zero is the default value of the enum, so an unset field reads as NotAssigned.
        ''' </summary>
        <EnumMember(Value:="0")>
        NotAssigned = 0

        <EnumMember(Value:="1")>
        DiamondWindows = 1

        <EnumMember(Value:="2")>
        DiamondAgencyPortal = 2

        <EnumMember(Value:="3")>
        DiamondConsumerPortal = 3

        <EnumMember(Value:="4")>
        DiamondAutomaticProcesses = 4

        <EnumMember(Value:="5")>
        DiamondMobile = 5

        <EnumMember(Value:="6")>
        DiamondWebService = 6

        <EnumMember(Value:="7")>
        DiamondComparativeRating = 7

        <EnumMember(Value:="8")>
        DiamondHeadQuartersPortal = 8
    End Enum
End Namespace
