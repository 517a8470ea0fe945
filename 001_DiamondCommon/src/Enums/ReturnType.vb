' Names return formats. Values are explicit, so UDT is 0 and the default even though it is
' declared third.
Imports System.Runtime.Serialization
Namespace Enums
    <Serializable()>
    <DataContract(Name:="ReturnType")>
    Public Enum ReturnType
        <EnumMember(Value:="1")>
        DOM = 1
        <EnumMember(Value:="2")>
        Node = 2
        <EnumMember(Value:="0")>
        UDT = 0
        <EnumMember(Value:="3")>
        XML = 3
    End Enum
End Namespace
