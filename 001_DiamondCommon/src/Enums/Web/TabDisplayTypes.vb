' Three time-relative tab display states, Past, Present and Future, which take 0 to 2 by position
' and serialize as the matching strings.
Imports System.Runtime.Serialization
Namespace Enums.Web
    <Serializable()> _
    <DataContract(Name:="TabDisplayTypes")> _
    Public Enum TabDisplayTypes
        <EnumMember(Value:="0")> Past
        <EnumMember(Value:="1")> Present
        <EnumMember(Value:="2")> Future
    End Enum
End Namespace
