Imports System.Runtime.Serialization


Namespace DocumentService
    ''' <summary>
    ''' The prefixed contract name keeps this distinct from the PolicyPurge ActionType, which has
    ''' the same simple name. As Byte limits values to 0-255.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="Enums.DocumentService.ActionType")> _
    Public Enum ActionType As Byte
        ''' <summary>
        ''' Not applicable
        ''' </summary>
        ''' <remarks></remarks>
        <EnumMember(Value:="0")> _
        NA = 0

        ''' <summary>
        ''' Add
        ''' </summary>
        ''' <remarks></remarks>
        <EnumMember(Value:="1")> _
        Add = 1

        ''' <summary>
        ''' Edit
        ''' </summary>
        ''' <remarks></remarks>
        <EnumMember(Value:="2")> _
        Edit = 2

        ''' <summary>
        ''' Deleted
        ''' </summary>
        ''' <remarks></remarks>
        <EnumMember(Value:="3")> _
        Delete = 3

    End Enum
End Namespace
