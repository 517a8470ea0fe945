Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.ScheduleRunner

    ''' <summary>
    ''' Represents Scheduled Job Cycle Type.
    ''' </summary>
    <Serializable(), DataContract(Name:="CycleType")>
    <XmlType(Namespace:="http://www.ralrolor.com/common/enums/schedulerunner")>
    <XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/schedulerunner")>
    <SoapType(Namespace:="http://www.ralrolor.com/common/enums/schedulerunner")>
    Public Enum CycleType

        ''' <summary>
        ''' Represents the Run Once Job (0)
        ''' </summary>
        <EnumMember(Value:="0")>
        RunOnce = 0

        ''' <summary>
        ''' Represents the Run Weekly Job (1)
        ''' </summary>
        <EnumMember(Value:="1")>
        RunWeekly = 1

        ''' <summary>
        ''' Represents the Run Monthly Job (2)
        ''' </summary>
        <EnumMember(Value:="2")>
        RunMonthly = 2

        ''' <summary>
        ''' Represents the Run Minute Basis Job (3)
        ''' </summary>
        <EnumMember(Value:="3")>
        RunMinuteBasis = 3

        ''' <summary>
        ''' Represents the Run Advanced Job (4)
        ''' </summary>
        <EnumMember(Value:="4")>
        RunAdvanced = 4

        ''' <summary>
        ''' Represents the Run End of Month (5)
        ''' </summary>
        <EnumMember(Value:="5")>
        RunEOM = 5

        ''' <summary>
        ''' Represent the Run End of Year Job (6)
        ''' </summary>
        <EnumMember(Value:="6")>
        RunEOY = 6

    End Enum

End Namespace
