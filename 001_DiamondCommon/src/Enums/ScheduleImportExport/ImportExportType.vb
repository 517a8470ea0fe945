Imports System.Runtime.Serialization

Namespace Enums.ScheduleImportExport

    ''' <summary>
    ''' Represents the Schedule Import / export options.
    ''' </summary>
    <Serializable, DataContract(Name:="ImportExportType")>
    Public Enum ImportExportType

        ''' <summary>
        ''' Represents the Drivers Enum. (1)
        ''' </summary>        
        <EnumMember(Value:="1")>
        Driver = 1

        ''' <summary>
        ''' Represents the Vehicle Enum (2)
        ''' </summary>        
        <EnumMember(Value:="2")>
        Vehicle = 2

        ''' <summary>
        ''' Represents the Location Enum (3)
        ''' </summary>        
        <EnumMember(Value:="3")>
        Location = 3

        ''' <summary>
        ''' Represents the Buildings Enum (4)
        ''' </summary>        
        <EnumMember(Value:="4")>
        Building = 4

        ''' <summary>
        ''' Represents the Scheduled Coverage Enum (5)
        ''' </summary>        
        <EnumMember(Value:="5")>
        ScheduledCoverage = 5
    End Enum
End Namespace
