Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.ScheduleRunner

    ''' <summary>
    ''' Represents Scheduled Job Types.
    ''' </summary>
    <Serializable(), DataContract(Name:="JobType")>
    <XmlType(Namespace:="http://www.ralrolor.com/common/enums/schedulerunner")>
    <XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/schedulerunner")>
    <SoapType(Namespace:="http://www.ralrolor.com/common/enums/schedulerunner")>
    Public Enum JobType

        ''' <summary>
        ''' Represents the End of Period (1)
        ''' </summary>
        <EnumMember(Value:="1")>
        EndOfPeriod = 1

        ''' <summary>
        ''' Represents the Generic Exe (2)
        ''' </summary>
        <EnumMember(Value:="2")>
        GenericEXE = 2

        ''' <summary>
        ''' Represents the Renewals (3)
        ''' </summary>
        <EnumMember(Value:="3")>
        Renewals = 3

        ''' <summary>
        ''' Represents the Peoplesoft (4)
        ''' </summary>
        <EnumMember(Value:="4")>
        Peoplesoft = 4

        ''' <summary>
        ''' Represents the Error Log (5)
        ''' </summary>
        <EnumMember(Value:="5")>
        ErrorLog = 5

        ''' <summary>
        ''' Represents the Policy Extract (6)
        ''' </summary>
        <EnumMember(Value:="6")>
        PolicyExtract = 6

        ''' <summary>
        ''' Represents the SQL Server Job (7)
        ''' </summary>
        <EnumMember(Value:="7")>
        SQLServerJob = 7
        ''' <summary>
        ''' Represents ImageRight File Creation (8)
        ''' </summary>
        <EnumMember(Value:="8")>
        ImageRightFileCreation = 8
        ''' <summary>
        ''' Represents PreludePayFlagFileCreation (9)
        ''' </summary>
        <EnumMember(Value:="9")>
        PreludePayFlagFileCreation = 9
        ''' <summary>
        ''' Represents ClientRuleBatchProcess Process (10)
        ''' </summary>
        <EnumMember(Value:="10")>
        ClientRuleBatchProcess = 10

        ''' <summary>
        ''' Represents the Web Request (11)
        ''' </summary>
        <EnumMember(Value:="11")>
        WebRequest = 11

        ''' <summary>
        ''' Represents the Data Transfer (12)
        ''' </summary>
        <EnumMember(Value:="12")>
        DataTransfer = 12

    End Enum

End Namespace
