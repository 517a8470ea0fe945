Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.ScheduleRunner

    ''' <summary>
    ''' Represents Scheduled Job Process Types.
    ''' </summary>
    <Serializable(), DataContract(Name:="ProcessListType")>
    Public Enum ProcessListType

        ''' <summary>
        ''' Zero is what an unset field holds, so a job whose process type was never set reads as
        ''' NotAssigned, and Browsable(False) hides it from property grids. The numbers otherwise
        ''' line up with JobType's, except that 4 has no member here while JobType uses it for
        ''' Peoplesoft. A cast from JobType.Peoplesoft into this enum therefore gives an unnamed
        ''' value of 4.
        ''' </summary>
        <EnumMember(Value:="0"), Browsable(False), Description("N/A")>
        NotAssigned = 0

        ''' <summary>
        ''' Represents the End of Period Process (1)
        ''' </summary>
        <EnumMember(Value:="1"), Description("End of Period Process")>
        EndOfPeriodProcess = 1

        ''' <summary>
        ''' Represents the Generic Exe (2)
        ''' </summary>
        <EnumMember(Value:="2"), Description("Generic Exe")>
        GenericExe = 2

        ''' <summary>
        ''' Represents the Renewals (3)
        ''' </summary>
        <EnumMember(Value:="3"), Description("Renewals")>
        Renewals = 3

        ''' <summary>
        ''' Represents the Error Log (5)
        ''' </summary>
        <EnumMember(Value:="5"), Description("ErrorLog")>
        ErrorLog = 5

        ''' <summary>
        ''' Represents the Queued Policy Export (6)
        ''' </summary>
        <EnumMember(Value:="6"), Description("Queued Policy Export")>
        QueuedPolicyExport = 6

        ''' <summary>
        ''' Represents the SQL Job (7)
        ''' </summary>
        <EnumMember(Value:="7"), Description("SQL Job")>
        SQLJob = 7
        ''' <summary>
        ''' Represents ImageRight File Creation (8)
        ''' </summary>
        <EnumMember(Value:="8"), Description("ImageRight File Creation")>
        ImageRightFileCreation = 8
        ''' <summary>
        ''' Represents Prelude PayFlag File Creation (9)
        ''' </summary>
        <EnumMember(Value:="9"), Description("Prelude PayFlag File Creation")>
        PreludePayFlagFileCreation = 9
        ''' <summary>
        ''' Represents Client Rule Batch Process (10)
        ''' </summary>
        <EnumMember(Value:="10"), Description("Client Rule Batch Process")>
        ClientRuleBatchProcess = 10

        ''' <summary>
        ''' Represents the Web Request (11)
        ''' </summary>
        <EnumMember(Value:="11"), Description("Web Request")>
        WebRequest = 11

        ''' <summary>
        ''' Represents the Data Transfer (12)
        ''' </summary>
        <EnumMember(Value:="12"), Description("Data Transfer")>
        DataTransfer = 12

    End Enum

End Namespace
