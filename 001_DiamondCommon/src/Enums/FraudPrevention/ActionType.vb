Imports System.Runtime.Serialization

Namespace Enums.FraudPrevention

    ''' <summary>
    ''' The type of action being taken by the user, in other words what the user is doing to the specified object
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/FraudPrevention")>
    Public Enum ActionType As Byte

        ''' <summary>
        ''' This enum is Byte-based, so new values must stay within 0 to 255. NA is the default 0
        ''' for an unset action.
        ''' </summary>
        <EnumMember(Value:="0")>
        NA = 0

        <EnumMember(Value:="1")>
        Add = 1

        <EnumMember(Value:="2")>
        Edit = 2

        <EnumMember(Value:="3")>
        Delete = 3
    End Enum

End Namespace
