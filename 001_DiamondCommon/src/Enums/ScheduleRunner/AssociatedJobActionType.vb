Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.ScheduleRunner

    ''' <summary>
    ''' Represents Scheduled Job Associated Job Action Type.
    ''' </summary>
    <Serializable(), DataContract(Name:="AssociatedJobActionType")>
    Public Enum AssociatedJobActionType
        ''' <summary>
        ''' Represents the type has not been assigned to the process.
        ''' </summary>
        <EnumMember> NotAssigned = 0
        ''' <summary>
        ''' Represents the Pre-Process Process (1)
        ''' </summary>
        <EnumMember, Description("Pre-Process")> PreProcess = 1

        ''' <summary>
        ''' Represents the Post-Process Process (2)
        ''' </summary>
        <EnumMember, Description("Post-Process")> PostProcess = 2

    End Enum
End Namespace
