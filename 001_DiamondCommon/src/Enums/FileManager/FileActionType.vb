Imports System.Runtime.Serialization

Namespace Enums.FileManager
    ''' <summary>
    ''' Enums serialize by runtime rule even without the Serializable attribute that most other
    ''' enums here carry.
    ''' </summary>
    <DataContract(Name:="FileActionType")>
    Public Enum FileActionType
        ''' <summary>
        ''' View, at 0, is also the unset default, so an unset action reads as View.
        ''' </summary>
        <EnumMember(Value:="0")> View = 0
        <EnumMember(Value:="1")> Move = 1
        <EnumMember(Value:="2")> Delete = 2
        <EnumMember(Value:="3")> Rename = 3
        <EnumMember(Value:="4")> Attach = 4
    End Enum

    <Serializable()>
    <DataContract(Name:="FileStatusType")>
    Public Enum FileStatusType
        <EnumMember(Value:="0")> None = 0 ' when file item is created is in None status. 
        <EnumMember(Value:="1")> Available = 1 'when file item is unlocked and can be manipulated it is in Available Status. 
        <EnumMember(Value:="2")> Locked = 2 'when file item is locked and can not be manipulated it is in Locked Status
        <EnumMember(Value:="3")> Completed = 3
        <EnumMember(Value:="4")> Deleted = 4
        <EnumMember(Value:="5")> Purged = 5
    End Enum
End Namespace
