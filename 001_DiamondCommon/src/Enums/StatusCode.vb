' Record status codes whose wire strings equal their numbers.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="StatusCode")> _
Public Enum StatusCode
    <EnumMember(Value:="0")> [New] = 0
    <EnumMember(Value:="1")> Active = 1
    <EnumMember(Value:="2")> Deleted = 2
    <EnumMember(Value:="3")> Changed = 3
    <EnumMember(Value:="4")> Pending = 4
    ''' <summary>
    ''' Values 5 to 7 and 9 to 11 are unused, so an integer such as 9 cast to this type has no
    ''' EnumMember and cannot be data-contract serialized.
    ''' </summary>
    <EnumMember(Value:="8")> PendingOOS = 8
    <EnumMember(Value:="12")> Quote = 12
    <EnumMember(Value:="13")> InActive = 13
End Enum
End Namespace
