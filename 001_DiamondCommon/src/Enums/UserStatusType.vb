' User status filter where Both is -1, Active 1 and Inactive 0, so an unset field reads as
' Inactive.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="UserStatusType")> _
Public Enum UserStatusType
    <EnumMember(Value:="-1")> Both = -1
    <EnumMember(Value:="1")> Active = 1
    <EnumMember(Value:="0")> Inactive = 0
End Enum
End Namespace
