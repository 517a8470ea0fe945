' Storage types with NA at 0, so a field never set reads as NA and still serializes as "0".
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="StorageType")> _
Public Enum StorageType
    <EnumMember(Value:="0")> NA = 0
    <EnumMember(Value:="1")> Metal = 1
    <EnumMember(Value:="2")> Open = 2
    <EnumMember(Value:="3")> Other = 3
End Enum
End Namespace
