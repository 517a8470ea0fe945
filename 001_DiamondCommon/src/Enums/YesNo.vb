' Declares three answer codes in which Unselected, first at 0, is the value held by any
' uninitialized YesNo field or variable.
Namespace Enums

    ''' <summary>
    ''' Standard yes/no enumeration
    ''' </summary>
    <Serializable()>
    <Runtime.Serialization.DataContract(Name:="YesNo")>
    Public Enum YesNo
        <Runtime.Serialization.EnumMember(Value:="0")> Unselected
        <Runtime.Serialization.EnumMember(Value:="2")> No
        <Runtime.Serialization.EnumMember(Value:="1")> Yes
    End Enum

End Namespace
