' Status values for importing and applying experience modifications, and the status of an
' experience rating period. All numbers are explicit and are repeated as serialized strings.
Imports System.Runtime.Serialization
Imports System.ComponentModel


Namespace Enums.ExperienceModifications
    <Serializable()>
    <DataContract(Name:="ExperienceModificationImportStatus")>
    Public Enum ExperienceModificationImportStatus
        <EnumMember(Value:="0")> Unknown = 0
        ''' <summary>
        ''' Import states occupy 1 to 3 and apply states occupy 4 to 6.
        ''' </summary>
        <EnumMember(Value:="1")> Importing = 1
        <EnumMember(Value:="2")> <Description("Import Succeeded")> ImportSucceeded = 2
        <EnumMember(Value:="3")> <Description("Import Failed")> ImportFailed = 3
        <EnumMember(Value:="4")> Applying = 4
        <EnumMember(Value:="5")> Applied = 5
        <EnumMember(Value:="6")> <Description("Failed To Apply")> FailedToApply = 6
    End Enum

    <Serializable()>
    <DataContract(Name:="ExperienceRatingPeriodStatusType")>
    Public Enum ExperienceRatingPeriodStatusType
        ''' <summary>
        ''' NA is 0, the value an uninitialized field holds. Unlike the other members, it carries no
        ''' Description.
        ''' </summary>
        <EnumMember(Value:="0")> [NA] = 0
        <EnumMember(Value:="1")> <Description("Not Experience Rated")> NotExperienceRated = 1
        <EnumMember(Value:="2")> <Description("Final")> Final = 2
        <EnumMember(Value:="3")> <Description("Revised")> Revised = 3
        <EnumMember(Value:="4")> <Description("Contingent")> Contingent = 4
        <EnumMember(Value:="5")> <Description("Preliminary")> Preliminary = 5
    End Enum

End Namespace
